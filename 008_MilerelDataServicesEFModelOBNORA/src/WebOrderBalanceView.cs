#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="WebOrderBalanceView")]
    [global::System.Serializable()]
    public partial class WebOrderBalanceView : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        /// <summary>
        /// Create a new WebOrderBalanceView object.
        /// </summary>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="ShipMasterCustomerId">Initial value of the ShipMasterCustomerId property.</param>
        /// <param name="ShipSubCustomerId">Initial value of the ShipSubCustomerId property.</param>
        /// <param name="BaseBalanceAmount">Initial value of the BaseBalanceAmount property.</param>
        /// <param name="BaseDeferredAmount">Initial value of the BaseDeferredAmount property.</param>
        /// <param name="ActualBalanceAmount">Initial value of the ActualBalanceAmount property.</param>
        /// <param name="BillMasterCustomerId">Initial value of the BillMasterCustomerId property.</param>
        /// <param name="BillSubCustomerId">Initial value of the BillSubCustomerId property.</param>
        /// <param name="CurrencyCodeString">Initial value of the CurrencyCodeString property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="DueDate">Initial value of the DueDate property.</param>
        /// <param name="FulfillStatusCodeString">Initial value of the FulfillStatusCodeString property.</param>
        /// <param name="LineStatusCodeString">Initial value of the LineStatusCodeString property.</param>
        /// <param name="OrderQuantity">Initial value of the OrderQuantity property.</param>
        /// <param name="PricingCurrencyCode">Initial value of the PricingCurrencyCode property.</param>
        /// <param name="ProductCode">Initial value of the ProductCode property.</param>
        /// <param name="Subsystem">Initial value of the Subsystem property.</param>
        /// <param name="AllowPaymentFlag">Initial value of the AllowPaymentFlag property.</param>
        /// <param name="InvoiceNumber">Initial value of the InvoiceNumber property.</param>
        /// <param name="OrderCurrency">Initial value of the OrderCurrency property.</param>
        public static WebOrderBalanceView CreateWebOrderBalanceView(string OrderNumber, decimal OrderLineNumber, long ProductId, string ShipMasterCustomerId, int ShipSubCustomerId, string BaseBalanceAmount, string BaseDeferredAmount, string ActualBalanceAmount, string BillMasterCustomerId, int BillSubCustomerId, string CurrencyCodeString, string Description, global::System.DateTime DueDate, string FulfillStatusCodeString, string LineStatusCodeString, long OrderQuantity, string PricingCurrencyCode, string ProductCode, string Subsystem, bool AllowPaymentFlag, string InvoiceNumber, string OrderCurrency) {
            // The instance starts with default field values: null strings, zero numbers and null
            // nullables. Every assignment below goes through a property setter, so an argument
            // equal to that default skips the setter body entirely. For example, OrderLineNumber 0
            // raises no hooks or reports, and a null OrderNumber stays null without the non-null
            // check that a later assignment of null would run.
            WebOrderBalanceView webOrderBalanceView = new WebOrderBalanceView();
            // Assignment order here decides the order in which the partial hooks and change
            // reports fire, key properties first.
            webOrderBalanceView.OrderNumber = OrderNumber;
            webOrderBalanceView.OrderLineNumber = OrderLineNumber;
            webOrderBalanceView.ProductId = ProductId;
            webOrderBalanceView.ShipMasterCustomerId = ShipMasterCustomerId;
            webOrderBalanceView.ShipSubCustomerId = ShipSubCustomerId;
            // Amounts arrive as strings, so no numeric parsing or range check happens in this
            // method.
            webOrderBalanceView.BaseBalanceAmount = BaseBalanceAmount;
            webOrderBalanceView.BaseDeferredAmount = BaseDeferredAmount;
            webOrderBalanceView.ActualBalanceAmount = ActualBalanceAmount;
            webOrderBalanceView.BillMasterCustomerId = BillMasterCustomerId;
            // The factory takes plain int, DateTime, long and bool for BillSubCustomerId, DueDate,
            // OrderQuantity and AllowPaymentFlag, which convert implicitly to the nullable
            // property types. A caller of this factory therefore always supplies a value for those
            // four; null can only be set afterwards through the properties.
            webOrderBalanceView.BillSubCustomerId = BillSubCustomerId;
            webOrderBalanceView.CurrencyCodeString = CurrencyCodeString;
            webOrderBalanceView.Description = Description;
            webOrderBalanceView.DueDate = DueDate;
            webOrderBalanceView.FulfillStatusCodeString = FulfillStatusCodeString;
            webOrderBalanceView.LineStatusCodeString = LineStatusCodeString;
            webOrderBalanceView.OrderQuantity = OrderQuantity;
            webOrderBalanceView.PricingCurrencyCode = PricingCurrencyCode;
            webOrderBalanceView.ProductCode = ProductCode;
            webOrderBalanceView.Subsystem = Subsystem;
            webOrderBalanceView.AllowPaymentFlag = AllowPaymentFlag;
            webOrderBalanceView.InvoiceNumber = InvoiceNumber;
            webOrderBalanceView.OrderCurrency = OrderCurrency;
            // Nothing here adds the object to a context; the caller receives a detached instance
            // carrying the values just set.
            return webOrderBalanceView;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string OrderNumber {
            // The getter returns the stored field directly, with no hook or report.
            get {
                return _OrderNumber;
            }
            set {
                // String inequality is ordinal and case-sensitive, so changing "A1" to "a1" counts
                // as a change, while assigning the same text raises nothing.
                if (_OrderNumber != value) {
                    // The hook sees the incoming value while the field still holds the old one. If
                    // no other part of the partial class implements it, the compiler removes the
                    // call together with the evaluation of its argument.
                    OnOrderNumberChanging(value);
                    // The name passed must match the property name exactly, since the base class
                    // receives it as the identifier of the changing member.
                    ReportPropertyChanging("OrderNumber");
                    // The false argument marks the value as non-nullable, so SetValidValue throws
                    // a constraint exception on null instead of storing it; the throw comes after
                    // the changing report and leaves the old value in the field.
                    _OrderNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrderNumber");
                    // Runs only after the new value is stored and the changed report has gone out,
                    // so an implementation can read the property and see the new value.
                    OnOrderNumberChanged();
                }
            }
        }
        /// <summary>
        /// Backing store for the first of the seven key properties; starts null until assigned.
        /// </summary>
        private string _OrderNumber;
        /// <summary>
        /// Declared without a body; an implementation may be supplied in another part of this
        /// partial class.
        /// </summary>
        partial void OnOrderNumberChanging(string value);
        partial void OnOrderNumberChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public decimal OrderLineNumber {
            get {
                return _OrderLineNumber;
            }
            set {
                // Decimal inequality compares numeric value, not scale: holding 1.0 and assigning
                // 1.00 gives equal values, so nothing fires and the stored scale stays at one
                // digit.
                if (_OrderLineNumber != value) {
                    OnOrderLineNumberChanging(value);
                    ReportPropertyChanging("OrderLineNumber");
                    // This SetValidValue overload has no nullable flag, because a decimal cannot
                    // be null; the value is stored as given.
                    _OrderLineNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                    OnOrderLineNumberChanged();
                }
            }
        }
        /// <summary>
        /// Key field; defaults to 0 on a new instance.
        /// </summary>
        private decimal _OrderLineNumber;
        partial void OnOrderLineNumberChanging(decimal value);
        partial void OnOrderLineNumberChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public long ProductId {
            get {
                return _ProductId;
            }
            set {
                // For a long, the comparison is a plain numeric one; assigning 0 to a new instance
                // changes nothing.
                if (_ProductId != value) {
                    OnProductIdChanging(value);
                    ReportPropertyChanging("ProductId");
                    _ProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                    OnProductIdChanged();
                }
            }
        }
        /// <summary>
        /// Key field of type long, defaulting to 0.
        /// </summary>
        private long _ProductId;
        partial void OnProductIdChanging(long value);
        partial void OnProductIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string ShipMasterCustomerId {
            get {
                return _ShipMasterCustomerId;
            }
            set {
                if (_ShipMasterCustomerId != value) {
                    OnShipMasterCustomerIdChanging(value);
                    ReportPropertyChanging("ShipMasterCustomerId");
                    // Key string checked as non-nullable, like OrderNumber: assigning null after
                    // construction throws.
                    _ShipMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("ShipMasterCustomerId");
                    OnShipMasterCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Key field; null until first assigned a non-null value.
        /// </summary>
        private string _ShipMasterCustomerId;
        partial void OnShipMasterCustomerIdChanging(string value);
        partial void OnShipMasterCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public int ShipSubCustomerId {
            get {
                return _ShipSubCustomerId;
            }
            set {
                // Numeric key comparison; 0 is both the default and a no-op assignment on a new
                // instance.
                if (_ShipSubCustomerId != value) {
                    OnShipSubCustomerIdChanging(value);
                    ReportPropertyChanging("ShipSubCustomerId");
                    _ShipSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerId");
                    OnShipSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Key field of type int, defaulting to 0.
        /// </summary>
        private int _ShipSubCustomerId;
        partial void OnShipSubCustomerIdChanging(int value);
        partial void OnShipSubCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string BaseBalanceAmount {
            get {
                return _BaseBalanceAmount;
            }
            set {
                // The amount is compared as text, not as a number: stored "10.0" and incoming
                // "10.00" differ, so the setter fires and replaces it, even though both denote the
                // same sum.
                if (_BaseBalanceAmount != value) {
                    OnBaseBalanceAmountChanging(value);
                    ReportPropertyChanging("BaseBalanceAmount");
                    // Non-nullable like the other key strings; an empty string passes this check,
                    // only null is refused.
                    _BaseBalanceAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("BaseBalanceAmount");
                    OnBaseBalanceAmountChanged();
                }
            }
        }
        /// <summary>
        /// Key field holding the amount as text.
        /// </summary>
        private string _BaseBalanceAmount;
        partial void OnBaseBalanceAmountChanging(string value);
        partial void OnBaseBalanceAmountChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string BaseDeferredAmount {
            get {
                return _BaseDeferredAmount;
            }
            set {
                // Same textual comparison as BaseBalanceAmount: "5" and "5.00" count as different
                // values.
                if (_BaseDeferredAmount != value) {
                    OnBaseDeferredAmountChanging(value);
                    ReportPropertyChanging("BaseDeferredAmount");
                    // Null is refused here because the property is part of the key.
                    _BaseDeferredAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("BaseDeferredAmount");
                    OnBaseDeferredAmountChanged();
                }
            }
        }
        /// <summary>
        /// Last of the seven key fields.
        /// </summary>
        private string _BaseDeferredAmount;
        partial void OnBaseDeferredAmountChanging(string value);
        partial void OnBaseDeferredAmountChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string ActualBalanceAmount {
            get {
                return _ActualBalanceAmount;
            }
            set {
                // First non-key property; from here on every string setter passes true to
                // SetValidValue.
                if (_ActualBalanceAmount != value) {
                    OnActualBalanceAmountChanging(value);
                    ReportPropertyChanging("ActualBalanceAmount");
                    // The true argument allows null, so assigning null simply stores it after the
                    // changing report.
                    _ActualBalanceAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ActualBalanceAmount");
                    OnActualBalanceAmountChanged();
                }
            }
        }
        /// <summary>
        /// Nullable, non-key field; may hold null or text that is not a number.
        /// </summary>
        private string _ActualBalanceAmount;
        partial void OnActualBalanceAmountChanging(string value);
        partial void OnActualBalanceAmountChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string BillMasterCustomerId {
            get {
                return _BillMasterCustomerId;
            }
            set {
                // Comparison is ordinal: null to "" counts as a change, and "" to null does too.
                if (_BillMasterCustomerId != value) {
                    OnBillMasterCustomerIdChanging(value);
                    ReportPropertyChanging("BillMasterCustomerId");
                    // Null is accepted and stored as is.
                    _BillMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillMasterCustomerId");
                    OnBillMasterCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Non-key field; starts null and may stay null.
        /// </summary>
        private string _BillMasterCustomerId;
        partial void OnBillMasterCustomerIdChanging(string value);
        partial void OnBillMasterCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<int> BillSubCustomerId {
            get {
                return _BillSubCustomerId;
            }
            set {
                // The lifted inequality on int? treats null as its own value: null to 5 is a
                // change, 5 to null is a change, null to null is not.
                if (_BillSubCustomerId != value) {
                    OnBillSubCustomerIdChanging(value);
                    ReportPropertyChanging("BillSubCustomerId");
                    // The nullable int overload stores null or a number as given.
                    _BillSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillSubCustomerId");
                    OnBillSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Starts null on a new instance, though the factory always replaces it with a number.
        /// </summary>
        private global::System.Nullable<int> _BillSubCustomerId;
        partial void OnBillSubCustomerIdChanging(global::System.Nullable<int> value);
        partial void OnBillSubCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string CurrencyCodeString {
            get {
                return _CurrencyCodeString;
            }
            set {
                // Ordinal comparison: "usd" and "USD" count as different.
                if (_CurrencyCodeString != value) {
                    OnCurrencyCodeStringChanging(value);
                    ReportPropertyChanging("CurrencyCodeString");
                    // Null is allowed, so clearing the value reports a change and stores null.
                    _CurrencyCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCodeString");
                    OnCurrencyCodeStringChanged();
                }
            }
        }
        /// <summary>
        /// Non-key, nullable text field.
        /// </summary>
        private string _CurrencyCodeString;
        partial void OnCurrencyCodeStringChanging(string value);
        partial void OnCurrencyCodeStringChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Description {
            get {
                return _Description;
            }
            set {
                // Any difference in text, including trailing spaces, counts as a change.
                if (_Description != value) {
                    OnDescriptionChanging(value);
                    ReportPropertyChanging("Description");
                    // Null is accepted; no length limit is checked here.
                    _Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                    OnDescriptionChanged();
                }
            }
        }
        /// <summary>
        /// Non-key, nullable text field.
        /// </summary>
        private string _Description;
        partial void OnDescriptionChanging(string value);
        partial void OnDescriptionChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> DueDate {
            get {
                return _DueDate;
            }
            set {
                // DateTime equality compares ticks and ignores Kind, so a value that differs from
                // the stored one only in Kind is treated as unchanged and the field keeps its old
                // Kind.
                if (_DueDate != value) {
                    OnDueDateChanging(value);
                    ReportPropertyChanging("DueDate");
                    // The nullable DateTime overload stores null or the given date unchanged.
                    _DueDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DueDate");
                    OnDueDateChanged();
                }
            }
        }
        /// <summary>
        /// Starts null; the factory always sets a date, so null appears only by later assignment.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _DueDate;
        partial void OnDueDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnDueDateChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string FulfillStatusCodeString {
            get {
                return _FulfillStatusCodeString;
            }
            set {
                // Ordinal text comparison decides whether the hooks and reports run.
                if (_FulfillStatusCodeString != value) {
                    OnFulfillStatusCodeStringChanging(value);
                    ReportPropertyChanging("FulfillStatusCodeString");
                    // Null accepted; the text is stored without checking it against any list of
                    // codes.
                    _FulfillStatusCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FulfillStatusCodeString");
                    OnFulfillStatusCodeStringChanged();
                }
            }
        }
        /// <summary>
        /// Non-key, nullable text field.
        /// </summary>
        private string _FulfillStatusCodeString;
        partial void OnFulfillStatusCodeStringChanging(string value);
        partial void OnFulfillStatusCodeStringChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string LineStatusCodeString {
            get {
                return _LineStatusCodeString;
            }
            set {
                // Same ordinal comparison as the other status string.
                if (_LineStatusCodeString != value) {
                    OnLineStatusCodeStringChanging(value);
                    ReportPropertyChanging("LineStatusCodeString");
                    // Null accepted; no check against known codes happens here.
                    _LineStatusCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LineStatusCodeString");
                    OnLineStatusCodeStringChanged();
                }
            }
        }
        /// <summary>
        /// Non-key, nullable text field.
        /// </summary>
        private string _LineStatusCodeString;
        partial void OnLineStatusCodeStringChanging(string value);
        partial void OnLineStatusCodeStringChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<long> OrderQuantity {
            get {
                return _OrderQuantity;
            }
            set {
                // Lifted comparison on long?: null to 0 counts as a change, so a quantity of zero
                // and a missing quantity stay distinct.
                if (_OrderQuantity != value) {
                    OnOrderQuantityChanging(value);
                    ReportPropertyChanging("OrderQuantity");
                    // The nullable long overload stores the value unchanged; negative numbers are
                    // not refused here.
                    _OrderQuantity = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderQuantity");
                    OnOrderQuantityChanged();
                }
            }
        }
        /// <summary>
        /// Starts null; the factory always sets a number.
        /// </summary>
        private global::System.Nullable<long> _OrderQuantity;
        partial void OnOrderQuantityChanging(global::System.Nullable<long> value);
        partial void OnOrderQuantityChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string PricingCurrencyCode {
            get {
                return _PricingCurrencyCode;
            }
            set {
                // Ordinal, case-sensitive comparison.
                if (_PricingCurrencyCode != value) {
                    OnPricingCurrencyCodeChanging(value);
                    ReportPropertyChanging("PricingCurrencyCode");
                    // Null accepted.
                    _PricingCurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PricingCurrencyCode");
                    OnPricingCurrencyCodeChanged();
                }
            }
        }
        /// <summary>
        /// Non-key, nullable text field.
        /// </summary>
        private string _PricingCurrencyCode;
        partial void OnPricingCurrencyCodeChanging(string value);
        partial void OnPricingCurrencyCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string ProductCode {
            get {
                return _ProductCode;
            }
            set {
                // Text comparison decides the change; ProductCode is not compared against
                // ProductId anywhere in this setter.
                if (_ProductCode != value) {
                    OnProductCodeChanging(value);
                    ReportPropertyChanging("ProductCode");
                    // Null accepted.
                    _ProductCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductCode");
                    OnProductCodeChanged();
                }
            }
        }
        /// <summary>
        /// Non-key, nullable text field.
        /// </summary>
        private string _ProductCode;
        partial void OnProductCodeChanging(string value);
        partial void OnProductCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Subsystem {
            get {
                return _Subsystem;
            }
            set {
                // Ordinal, case-sensitive comparison.
                if (_Subsystem != value) {
                    OnSubsystemChanging(value);
                    ReportPropertyChanging("Subsystem");
                    // Null accepted.
                    _Subsystem = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subsystem");
                    OnSubsystemChanged();
                }
            }
        }
        /// <summary>
        /// Non-key, nullable text field.
        /// </summary>
        private string _Subsystem;
        partial void OnSubsystemChanging(string value);
        partial void OnSubsystemChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<bool> AllowPaymentFlag {
            get {
                return _AllowPaymentFlag;
            }
            set {
                // bool? has three states, and the lifted comparison treats each as distinct: null
                // to false is a change, false to null is a change.
                if (_AllowPaymentFlag != value) {
                    OnAllowPaymentFlagChanging(value);
                    ReportPropertyChanging("AllowPaymentFlag");
                    // The nullable bool overload stores the value unchanged.
                    _AllowPaymentFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowPaymentFlag");
                    OnAllowPaymentFlagChanged();
                }
            }
        }
        /// <summary>
        /// Starts null; the factory always sets true or false.
        /// </summary>
        private global::System.Nullable<bool> _AllowPaymentFlag;
        partial void OnAllowPaymentFlagChanging(global::System.Nullable<bool> value);
        partial void OnAllowPaymentFlagChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string InvoiceNumber {
            get {
                return _InvoiceNumber;
            }
            set {
                // Ordinal comparison of the invoice text.
                if (_InvoiceNumber != value) {
                    OnInvoiceNumberChanging(value);
                    ReportPropertyChanging("InvoiceNumber");
                    // Null accepted, so a line without an invoice can hold null here.
                    _InvoiceNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("InvoiceNumber");
                    OnInvoiceNumberChanged();
                }
            }
        }
        /// <summary>
        /// Non-key, nullable text field.
        /// </summary>
        private string _InvoiceNumber;
        partial void OnInvoiceNumberChanging(string value);
        partial void OnInvoiceNumberChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string OrderCurrency {
            get {
                return _OrderCurrency;
            }
            set {
                // Ordinal, case-sensitive comparison; no link to CurrencyCodeString or
                // PricingCurrencyCode is checked here.
                if (_OrderCurrency != value) {
                    OnOrderCurrencyChanging(value);
                    ReportPropertyChanging("OrderCurrency");
                    // Null accepted, like every other non-key string property.
                    _OrderCurrency = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderCurrency");
                    OnOrderCurrencyChanged();
                }
            }
        }
        /// <summary>
        /// Last non-key, nullable text field.
        /// </summary>
        private string _OrderCurrency;
        partial void OnOrderCurrencyChanging(string value);
        partial void OnOrderCurrencyChanged();
    }
}
#pragma warning restore 1591

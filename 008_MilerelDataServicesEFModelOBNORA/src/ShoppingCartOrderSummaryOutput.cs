/*
 * Holds one shopping-cart order summary as an Entity Framework entity: the billing and shipping
 * parties, item count, tax, shipping, totals and balances, receipt data, free-shipping and
 * employer fields, and a result flag. Callers fill it through the static factory or one setter at
 * a time. Either way, each setter ignores an unchanged value and otherwise wraps the write in
 * change notifications. The relationship members go through the relationship manager, by fixed
 * association and role names, to one parent summary and five child collections.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// Binary serialization works because of [Serializable]. IsReference = true makes
    /// DataContractSerializer write an id for this object and emit a reference for each later
    /// appearance. This keeps a graph that points back here, such as child entities in the
    /// collections below, from being written twice or looping.
    /// </summary>
    [Serializable]
    [EdmEntityType(NamespaceName = "Milerel.DataServices.EF.Model.OBNORA.DataModel", Name = "ShoppingCartOrderSummaryOutput")]
    [DataContract(IsReference = true)]
    public class ShoppingCartOrderSummaryOutput : BusinessEntity
    {
        /// <summary>
        /// These fields back the mapped properties one for one. None has an initializer, so a new
        /// instance starts with every field null, and the first non-null value given to any setter
        /// always counts as a change.
        /// </summary>
        private string _InternalKey;
        private string _NavigationKey;
        private string _OrderNumber;
        private string _BillMasterCustomerID;
        /// <summary>
        /// Numeric, flag and date data use nullable types so an absent column stays null instead of
        /// collapsing to 0, false or DateTime.MinValue. The matching properties are declared
        /// IsNullable = true in the model for the same reason.
        /// </summary>
        private short? _BillSubCustomerID;
        private string _BillCustomerName;
        private long? _BillAddressID;
        private string _BillAddressTypeCode;
        private string _BillAddressStatusCode;
        private string _BillAddress;
        private string _ShipMasterCustomerID;
        private short? _ShipSubCustomerID;
        private string _ShipCustomerName;
        private long? _ShipAddressID;
        private string _ShipAddressTypeCode;
        private string _ShipAddressStatusCode;
        private string _ShipAddress;
        private short? _NumberOfItems;
        private bool? _CanBillPrimaryEmployer;
        private bool? _BilledToPrimaryEmployer;
        private bool? _HasShippableItems;
        private string _ShipViaCode;
        private decimal? _TaxAmount;
        private decimal? _ShippingAmount;
        private decimal? _TotalAmount;
        private decimal? _BalanceAmount;
        private decimal? _CurrentDueAmount;
        private decimal? _BillMeLaterAmount;
        private bool? _HasMemberPrice;
        private decimal? _MemberSavingsAmount;
        private string _CurrencyCode;
        private string _ReceiptType;
        private DateTime? _ReceiptDate;
        private decimal? _ReceiptAmount;
        private string _ReceiptCurrency;
        /// <summary>
        /// Fields keep the spelling of their properties, such as _PartialCrediCardNumber and
        /// _PaidReciept-style names further on. Renaming one would also mean renaming the property,
        /// the notification string and the model member, because all of them must agree.
        /// </summary>
        private string _PartialCrediCardNumber;
        private string _PartialBankAccountNumber;
        private string _OrderLineNumbers;
        private long? _SubscriptionProductId;
        private bool? _QualifiedForFreeShipping;
        private decimal? _QualifiedForFreeShippingOrderAmount;
        private decimal? _FreeShippingAmount;
        private decimal? _TotalPrice;
        private bool? _IsNewOrderOrPayment;
        private decimal? _TotalAdjustment;
        private string _EmployerMasterCustomerID;
        private short? _EmployerSubCustomerID;
        private string _EmployerCustomerName;
        private bool? _PayPalFlag;
        private decimal? _OrderBalance;
        private string _OBNORAComment;
        /// <summary>
        /// The lower-case name is kept as it stands. The property and the strings passed to the
        /// notifications use the same casing, so a change here must be made in all three places.
        /// </summary>
        private bool? _operationResult;

        /// <summary>
        /// Entity Framework materialization and XmlSerializer both need a public parameterless
        /// constructor. It leaves every field null and every relationship untouched.
        /// </summary>
        public ShoppingCartOrderSummaryOutput()
        {
        }

        /// <summary>
        /// Builds a fully populated instance in one call. Every value-typed parameter is
        /// non-nullable, so each nullable property on the result ends up holding a value. String
        /// parameters may be null, except InternalKey. The relationship properties are not set, so
        /// the returned object has an empty or unset parent reference and empty child collections.
        /// </summary>
        public static ShoppingCartOrderSummaryOutput CreateShoppingCartOrderSummaryOutput(string InternalKey, string NavigationKey, string OrderNumber, string BillMasterCustomerID, short BillSubCustomerID, string BillCustomerName, long BillAddressID, string BillAddressTypeCode, string BillAddressStatusCode, string BillAddress, string ShipMasterCustomerID, short ShipSubCustomerID, string ShipCustomerName, long ShipAddressID, string ShipAddressTypeCode, string ShipAddressStatusCode, string ShipAddress, short NumberOfItems, bool CanBillPrimaryEmployer, bool BilledToPrimaryEmployer, bool HasShippableItems, string ShipViaCode, decimal TaxAmount, decimal ShippingAmount, decimal TotalAmount, decimal BalanceAmount, decimal CurrentDueAmount, decimal BillMeLaterAmount, bool HasMemberPrice, decimal MemberSavingsAmount, string CurrencyCode, string ReceiptType, DateTime ReceiptDate, decimal ReceiptAmount, string ReceiptCurrency, string PartialCrediCardNumber, string PartialBankAccountNumber, string OrderLineNumbers, long SubscriptionProductId, bool QualifiedForFreeShipping, decimal QualifiedForFreeShippingOrderAmount, decimal FreeShippingAmount, decimal TotalPrice, bool IsNewOrderOrPayment, decimal TotalAdjustment, string EmployerMasterCustomerID, short EmployerSubCustomerID, string EmployerCustomerName, bool PayPalFlag, decimal OrderBalance, string OBNORAComment, bool operationResult)
        {
            // The instance starts all-null. Any non-null argument is therefore a change, and its
            // assignment below raises one changing and one changed notification, up to one pair
            // per argument.
            ShoppingCartOrderSummaryOutput output = new ShoppingCartOrderSummaryOutput();
            // The key goes first. A null InternalKey makes SetValidValue throw inside the setter,
            // and the factory ends there before any other property is set.
            output.InternalKey = InternalKey;
            output.NavigationKey = NavigationKey;
            output.OrderNumber = OrderNumber;
            output.BillMasterCustomerID = BillMasterCustomerID;
            // A short argument converts implicitly to short?. For example, BillSubCustomerID = 0
            // becomes a non-null 0, which differs from the null field, so it is stored and
            // reported.
            output.BillSubCustomerID = BillSubCustomerID;
            output.BillCustomerName = BillCustomerName;
            output.BillAddressID = BillAddressID;
            output.BillAddressTypeCode = BillAddressTypeCode;
            output.BillAddressStatusCode = BillAddressStatusCode;
            output.BillAddress = BillAddress;
            output.ShipMasterCustomerID = ShipMasterCustomerID;
            output.ShipSubCustomerID = ShipSubCustomerID;
            output.ShipCustomerName = ShipCustomerName;
            output.ShipAddressID = ShipAddressID;
            output.ShipAddressTypeCode = ShipAddressTypeCode;
            output.ShipAddressStatusCode = ShipAddressStatusCode;
            output.ShipAddress = ShipAddress;
            output.NumberOfItems = NumberOfItems;
            output.CanBillPrimaryEmployer = CanBillPrimaryEmployer;
            output.BilledToPrimaryEmployer = BilledToPrimaryEmployer;
            output.HasShippableItems = HasShippableItems;
            output.ShipViaCode = ShipViaCode;
            output.TaxAmount = TaxAmount;
            output.ShippingAmount = ShippingAmount;
            output.TotalAmount = TotalAmount;
            output.BalanceAmount = BalanceAmount;
            output.CurrentDueAmount = CurrentDueAmount;
            output.BillMeLaterAmount = BillMeLaterAmount;
            output.HasMemberPrice = HasMemberPrice;
            output.MemberSavingsAmount = MemberSavingsAmount;
            output.CurrencyCode = CurrencyCode;
            output.ReceiptType = ReceiptType;
            // ReceiptDate is a non-nullable DateTime here. A caller with no date still has to pass
            // one, and default(DateTime) would be stored as a real date rather than left null.
            output.ReceiptDate = ReceiptDate;
            output.ReceiptAmount = ReceiptAmount;
            output.ReceiptCurrency = ReceiptCurrency;
            output.PartialCrediCardNumber = PartialCrediCardNumber;
            output.PartialBankAccountNumber = PartialBankAccountNumber;
            output.OrderLineNumbers = OrderLineNumbers;
            output.SubscriptionProductId = SubscriptionProductId;
            output.QualifiedForFreeShipping = QualifiedForFreeShipping;
            output.QualifiedForFreeShippingOrderAmount = QualifiedForFreeShippingOrderAmount;
            output.FreeShippingAmount = FreeShippingAmount;
            output.TotalPrice = TotalPrice;
            output.IsNewOrderOrPayment = IsNewOrderOrPayment;
            output.TotalAdjustment = TotalAdjustment;
            output.EmployerMasterCustomerID = EmployerMasterCustomerID;
            output.EmployerSubCustomerID = EmployerSubCustomerID;
            output.EmployerCustomerName = EmployerCustomerName;
            output.PayPalFlag = PayPalFlag;
            output.OrderBalance = OrderBalance;
            output.OBNORAComment = OBNORAComment;
            // The last scalar assignment. Nothing after this touches OrderSummaryList, Details,
            // CouponSavings, ShoppingCartOrderSummaryVI, PaidRecieptDetails or EmployerList.
            output.operationResult = operationResult;
            return output;
        }

        /// <summary>
        /// InternalKey is the only member marked EntityKeyProperty = true, so it alone identifies
        /// the entity to the object context. IsNullable = false on the attribute matches the false
        /// passed to SetValidValue below.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
        public string InternalKey
        {
            get { return _InternalKey; }
            set
            {
                // String != compares ordinally and case-sensitively. Setting "a1" over "A1" counts
                // as a change, while setting the same text again raises no notifications and marks
                // nothing modified.
                if (_InternalKey != value)
                {
                    // The changing notification goes out before the field is overwritten and the
                    // changed notification after it, so anything listening sees the old value
                    // first and the new one second. Swapping the order or moving the assignment
                    // outside the pair would break that sequence.
                    ReportPropertyChanging("InternalKey");
                    // With isNullable false, SetValidValue throws a ConstraintException for null
                    // and otherwise returns the string. The changing notification has already
                    // fired by then, but the field keeps its old value and no changed notification
                    // follows.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string NavigationKey
        {
            get { return _NavigationKey; }
            set
            {
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // With isNullable true, null passes through SetValidValue unchanged. Clearing
                    // NavigationKey from "x" to null is a normal change with both notifications,
                    // and this pattern holds for every nullable string property that follows.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string OrderNumber
        {
            get { return _OrderNumber; }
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

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string BillMasterCustomerID
        {
            get { return _BillMasterCustomerID; }
            set
            {
                if (_BillMasterCustomerID != value)
                {
                    ReportPropertyChanging("BillMasterCustomerID");
                    _BillMasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillMasterCustomerID");
                }
            }
        }

        /// <summary>
        /// For short?, the lifted != treats null and null as equal and null and any number as
        /// different. Moving from 5 to null, or from null to 0, raises the notification pair, while
        /// null to null does nothing.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public short? BillSubCustomerID
        {
            get { return _BillSubCustomerID; }
            set
            {
                if (_BillSubCustomerID != value)
                {
                    ReportPropertyChanging("BillSubCustomerID");
                    // The SetValidValue overload for nullable value types takes no nullability
                    // flag and hands the value back. The only check that matters for these
                    // properties is the inequality test above it.
                    _BillSubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillSubCustomerID");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string BillCustomerName
        {
            get { return _BillCustomerName; }
            set
            {
                if (_BillCustomerName != value)
                {
                    ReportPropertyChanging("BillCustomerName");
                    _BillCustomerName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillCustomerName");
                }
            }
        }

        /// <summary>
        /// Same pattern as the short? identifiers, widened to long?. The factory's long parameter
        /// converts implicitly, so BillAddressID = 42 becomes a non-null 42.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public long? BillAddressID
        {
            get { return _BillAddressID; }
            set
            {
                if (_BillAddressID != value)
                {
                    ReportPropertyChanging("BillAddressID");
                    _BillAddressID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillAddressID");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string BillAddressTypeCode
        {
            get { return _BillAddressTypeCode; }
            set
            {
                if (_BillAddressTypeCode != value)
                {
                    ReportPropertyChanging("BillAddressTypeCode");
                    _BillAddressTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillAddressTypeCode");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string BillAddressStatusCode
        {
            get { return _BillAddressStatusCode; }
            set
            {
                if (_BillAddressStatusCode != value)
                {
                    ReportPropertyChanging("BillAddressStatusCode");
                    _BillAddressStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillAddressStatusCode");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string BillAddress
        {
            get { return _BillAddress; }
            set
            {
                if (_BillAddress != value)
                {
                    ReportPropertyChanging("BillAddress");
                    _BillAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillAddress");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string ShipMasterCustomerID
        {
            get { return _ShipMasterCustomerID; }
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

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public short? ShipSubCustomerID
        {
            get { return _ShipSubCustomerID; }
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

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string ShipCustomerName
        {
            get { return _ShipCustomerName; }
            set
            {
                if (_ShipCustomerName != value)
                {
                    ReportPropertyChanging("ShipCustomerName");
                    _ShipCustomerName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipCustomerName");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public long? ShipAddressID
        {
            get { return _ShipAddressID; }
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

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string ShipAddressTypeCode
        {
            get { return _ShipAddressTypeCode; }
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

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string ShipAddressStatusCode
        {
            get { return _ShipAddressStatusCode; }
            set
            {
                if (_ShipAddressStatusCode != value)
                {
                    ReportPropertyChanging("ShipAddressStatusCode");
                    _ShipAddressStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipAddressStatusCode");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string ShipAddress
        {
            get { return _ShipAddress; }
            set
            {
                if (_ShipAddress != value)
                {
                    ReportPropertyChanging("ShipAddress");
                    _ShipAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipAddress");
                }
            }
        }

        /// <summary>
        /// NumberOfItems is a short?, so it holds at most 32767. A larger count has to be narrowed
        /// by the caller before it reaches this setter.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public short? NumberOfItems
        {
            get { return _NumberOfItems; }
            set
            {
                if (_NumberOfItems != value)
                {
                    ReportPropertyChanging("NumberOfItems");
                    _NumberOfItems = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NumberOfItems");
                }
            }
        }

        /// <summary>
        /// A bool? property has three states: null, false and true. Going from null to false is a
        /// change, so a flag read back as false was explicitly set, while null means it was never
        /// set.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public bool? CanBillPrimaryEmployer
        {
            get { return _CanBillPrimaryEmployer; }
            set
            {
                if (_CanBillPrimaryEmployer != value)
                {
                    ReportPropertyChanging("CanBillPrimaryEmployer");
                    _CanBillPrimaryEmployer = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanBillPrimaryEmployer");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public bool? BilledToPrimaryEmployer
        {
            get { return _BilledToPrimaryEmployer; }
            set
            {
                if (_BilledToPrimaryEmployer != value)
                {
                    ReportPropertyChanging("BilledToPrimaryEmployer");
                    _BilledToPrimaryEmployer = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BilledToPrimaryEmployer");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public bool? HasShippableItems
        {
            get { return _HasShippableItems; }
            set
            {
                if (_HasShippableItems != value)
                {
                    ReportPropertyChanging("HasShippableItems");
                    _HasShippableItems = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("HasShippableItems");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string ShipViaCode
        {
            get { return _ShipViaCode; }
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

        /// <summary>
        /// Decimal equality compares value, not scale. If _TaxAmount holds 10.00m and 10.0m is
        /// assigned, the two compare equal, so no notification fires and the stored value keeps its
        /// two decimal places.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public decimal? TaxAmount
        {
            get { return _TaxAmount; }
            set
            {
                if (_TaxAmount != value)
                {
                    ReportPropertyChanging("TaxAmount");
                    _TaxAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TaxAmount");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public decimal? ShippingAmount
        {
            get { return _ShippingAmount; }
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

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public decimal? TotalAmount
        {
            get { return _TotalAmount; }
            set
            {
                if (_TotalAmount != value)
                {
                    ReportPropertyChanging("TotalAmount");
                    _TotalAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalAmount");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public decimal? BalanceAmount
        {
            get { return _BalanceAmount; }
            set
            {
                if (_BalanceAmount != value)
                {
                    ReportPropertyChanging("BalanceAmount");
                    _BalanceAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BalanceAmount");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public decimal? CurrentDueAmount
        {
            get { return _CurrentDueAmount; }
            set
            {
                if (_CurrentDueAmount != value)
                {
                    ReportPropertyChanging("CurrentDueAmount");
                    _CurrentDueAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CurrentDueAmount");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public decimal? BillMeLaterAmount
        {
            get { return _BillMeLaterAmount; }
            set
            {
                if (_BillMeLaterAmount != value)
                {
                    ReportPropertyChanging("BillMeLaterAmount");
                    _BillMeLaterAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillMeLaterAmount");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public bool? HasMemberPrice
        {
            get { return _HasMemberPrice; }
            set
            {
                if (_HasMemberPrice != value)
                {
                    ReportPropertyChanging("HasMemberPrice");
                    _HasMemberPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("HasMemberPrice");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public decimal? MemberSavingsAmount
        {
            get { return _MemberSavingsAmount; }
            set
            {
                if (_MemberSavingsAmount != value)
                {
                    ReportPropertyChanging("MemberSavingsAmount");
                    _MemberSavingsAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberSavingsAmount");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string CurrencyCode
        {
            get { return _CurrencyCode; }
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

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string ReceiptType
        {
            get { return _ReceiptType; }
            set
            {
                if (_ReceiptType != value)
                {
                    ReportPropertyChanging("ReceiptType");
                    _ReceiptType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReceiptType");
                }
            }
        }

        /// <summary>
        /// DateTime equality compares ticks only and ignores Kind. Assigning the same instant
        /// marked Utc over a stored Local value with identical ticks is not a change, so the stored
        /// Kind stays as it was.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public DateTime? ReceiptDate
        {
            get { return _ReceiptDate; }
            set
            {
                if (_ReceiptDate != value)
                {
                    ReportPropertyChanging("ReceiptDate");
                    _ReceiptDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReceiptDate");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public decimal? ReceiptAmount
        {
            get { return _ReceiptAmount; }
            set
            {
                if (_ReceiptAmount != value)
                {
                    ReportPropertyChanging("ReceiptAmount");
                    _ReceiptAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReceiptAmount");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string ReceiptCurrency
        {
            get { return _ReceiptCurrency; }
            set
            {
                if (_ReceiptCurrency != value)
                {
                    ReportPropertyChanging("ReceiptCurrency");
                    _ReceiptCurrency = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReceiptCurrency");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string PartialCrediCardNumber
        {
            get { return _PartialCrediCardNumber; }
            set
            {
                if (_PartialCrediCardNumber != value)
                {
                    // The string passed to both notification calls must match the property name
                    // exactly, including its spelling. These strings are plain literals, so
                    // renaming the property alone leaves them stale.
                    ReportPropertyChanging("PartialCrediCardNumber");
                    _PartialCrediCardNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PartialCrediCardNumber");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string PartialBankAccountNumber
        {
            get { return _PartialBankAccountNumber; }
            set
            {
                if (_PartialBankAccountNumber != value)
                {
                    ReportPropertyChanging("PartialBankAccountNumber");
                    _PartialBankAccountNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PartialBankAccountNumber");
                }
            }
        }

        /// <summary>
        /// OrderLineNumbers is a single string, not a collection. Any splitting into separate line
        /// numbers happens wherever the value is produced or read.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string OrderLineNumbers
        {
            get { return _OrderLineNumbers; }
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

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public long? SubscriptionProductId
        {
            get { return _SubscriptionProductId; }
            set
            {
                if (_SubscriptionProductId != value)
                {
                    ReportPropertyChanging("SubscriptionProductId");
                    _SubscriptionProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubscriptionProductId");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public bool? QualifiedForFreeShipping
        {
            get { return _QualifiedForFreeShipping; }
            set
            {
                if (_QualifiedForFreeShipping != value)
                {
                    ReportPropertyChanging("QualifiedForFreeShipping");
                    _QualifiedForFreeShipping = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("QualifiedForFreeShipping");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public decimal? QualifiedForFreeShippingOrderAmount
        {
            get { return _QualifiedForFreeShippingOrderAmount; }
            set
            {
                if (_QualifiedForFreeShippingOrderAmount != value)
                {
                    ReportPropertyChanging("QualifiedForFreeShippingOrderAmount");
                    _QualifiedForFreeShippingOrderAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("QualifiedForFreeShippingOrderAmount");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public decimal? FreeShippingAmount
        {
            get { return _FreeShippingAmount; }
            set
            {
                if (_FreeShippingAmount != value)
                {
                    ReportPropertyChanging("FreeShippingAmount");
                    _FreeShippingAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FreeShippingAmount");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public decimal? TotalPrice
        {
            get { return _TotalPrice; }
            set
            {
                if (_TotalPrice != value)
                {
                    ReportPropertyChanging("TotalPrice");
                    _TotalPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalPrice");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public bool? IsNewOrderOrPayment
        {
            get { return _IsNewOrderOrPayment; }
            set
            {
                if (_IsNewOrderOrPayment != value)
                {
                    ReportPropertyChanging("IsNewOrderOrPayment");
                    _IsNewOrderOrPayment = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsNewOrderOrPayment");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public decimal? TotalAdjustment
        {
            get { return _TotalAdjustment; }
            set
            {
                if (_TotalAdjustment != value)
                {
                    ReportPropertyChanging("TotalAdjustment");
                    _TotalAdjustment = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalAdjustment");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string EmployerMasterCustomerID
        {
            get { return _EmployerMasterCustomerID; }
            set
            {
                if (_EmployerMasterCustomerID != value)
                {
                    ReportPropertyChanging("EmployerMasterCustomerID");
                    _EmployerMasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmployerMasterCustomerID");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public short? EmployerSubCustomerID
        {
            get { return _EmployerSubCustomerID; }
            set
            {
                if (_EmployerSubCustomerID != value)
                {
                    ReportPropertyChanging("EmployerSubCustomerID");
                    _EmployerSubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EmployerSubCustomerID");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string EmployerCustomerName
        {
            get { return _EmployerCustomerName; }
            set
            {
                if (_EmployerCustomerName != value)
                {
                    ReportPropertyChanging("EmployerCustomerName");
                    _EmployerCustomerName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmployerCustomerName");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public bool? PayPalFlag
        {
            get { return _PayPalFlag; }
            set
            {
                if (_PayPalFlag != value)
                {
                    ReportPropertyChanging("PayPalFlag");
                    _PayPalFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PayPalFlag");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public decimal? OrderBalance
        {
            get { return _OrderBalance; }
            set
            {
                if (_OrderBalance != value)
                {
                    ReportPropertyChanging("OrderBalance");
                    _OrderBalance = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderBalance");
                }
            }
        }

        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string OBNORAComment
        {
            get { return _OBNORAComment; }
            set
            {
                if (_OBNORAComment != value)
                {
                    ReportPropertyChanging("OBNORAComment");
                    _OBNORAComment = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OBNORAComment");
                }
            }
        }

        /// <summary>
        /// Reported under the lower-case name "operationResult", which is also the model member
        /// name. Like the other flags it stays null until something sets it, including when the
        /// factory is not used.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public bool? operationResult
        {
            get { return _operationResult; }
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

        /// <summary>
        /// Navigates to the single parent on the GetReceiptOrdersSummaryOutput end of the
        /// association. XmlIgnore and SoapIgnore keep XmlSerializer and SOAP formatting from
        /// writing this member, so XML output goes downward only through the collections.
        /// DataContract serialization still includes it through [DataMember].
        /// </summary>
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetReceiptOrdersSummaryOutputOrderSummaryListToShoppingCartOrderSummaryOutput", "GetReceiptOrdersSummaryOutput")]
        [XmlIgnore]
        [SoapIgnore]
        [DataMember]
        public GetReceiptOrdersSummaryOutput OrderSummaryList
        {
            get
            {
                // The getter asks the relationship manager for the typed reference each time and
                // returns its Value. That is null when no related entity is attached or loaded,
                // and reading it does not load anything by itself.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetReceiptOrdersSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetReceiptOrdersSummaryOutputOrderSummaryListToShoppingCartOrderSummaryOutput", "GetReceiptOrdersSummaryOutput").Value;
            }
            // Assigning Value on the same reference lets the relationship manager connect or
            // replace the related entity. Assigning null detaches the current parent from this
            // side of the association.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetReceiptOrdersSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetReceiptOrdersSummaryOutputOrderSummaryListToShoppingCartOrderSummaryOutput", "GetReceiptOrdersSummaryOutput").Value = value;
            }
        }

        /// <summary>
        /// Exposes the EntityReference object itself rather than the entity, for code that needs to
        /// inspect or load the relationship. Browsable(false) hides it from property grids and
        /// designers.
        /// </summary>
        [DataMember]
        [Browsable(false)]
        public EntityReference<GetReceiptOrdersSummaryOutput> OrderSummaryListReference
        {
            get
            {
                // Uses the same association and role strings as OrderSummaryList, so both
                // properties reach one shared reference. The strings must match the model's
                // relationship declaration exactly, or the relationship manager cannot resolve
                // them.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetReceiptOrdersSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetReceiptOrdersSummaryOutputOrderSummaryListToShoppingCartOrderSummaryOutput", "GetReceiptOrdersSummaryOutput");
            }
            set
            {
                // A null is ignored, so this property cannot clear the relationship. A non-null
                // reference, such as one produced by deserialization, is handed to
                // InitializeRelatedReference so the manager adopts it in place of creating its
                // own.
                if (value != null)
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetReceiptOrdersSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetReceiptOrdersSummaryOutputOrderSummaryListToShoppingCartOrderSummaryOutput", "GetReceiptOrdersSummaryOutput", value);
                }
            }
        }

        /// <summary>
        /// Child collection of ShoppingCartOrderDetail. For XmlSerializer it appears as a "Details"
        /// element with one "ShoppingCartOrderDetail" child per item, and the XmlArrayItem Type
        /// tells the serializer which element type to expect.
        /// </summary>
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ShoppingCartOrderSummaryOutputDetailsToShoppingCartOrderDetail", "ShoppingCartOrderDetail")]
        [XmlArray("Details")]
        [XmlArrayItem(ElementName = "ShoppingCartOrderDetail", Type = typeof(ShoppingCartOrderDetail))]
        [DataMember]
        [SoapIgnore]
        public EntityCollection<ShoppingCartOrderDetail> Details
        {
            get
            {
                // The getter returns the manager's collection for this association, so adding or
                // removing items on it changes the relationship directly. The result is the live
                // collection, not a snapshot.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ShoppingCartOrderDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputDetailsToShoppingCartOrderDetail", "ShoppingCartOrderDetail");
            }
            set
            {
                // As with the reference setter, a null collection is ignored. A supplied
                // collection goes to InitializeRelatedCollection, which is how a deserialized
                // collection gets connected to this entity.
                if (value != null)
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ShoppingCartOrderDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputDetailsToShoppingCartOrderDetail", "ShoppingCartOrderDetail", value);
                }
            }
        }

        /// <summary>
        /// Coupon entries tied to this summary. They serialize to XML under "CouponSavings" with
        /// "CouponDetail" item elements, and the getter and setter follow the Details pattern with
        /// their own association name.
        /// </summary>
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ShoppingCartOrderSummaryOutputCouponSavingsToCouponDetail", "CouponDetail")]
        [XmlArray("CouponSavings")]
        [XmlArrayItem(ElementName = "CouponDetail", Type = typeof(CouponDetail))]
        [DataMember]
        [SoapIgnore]
        public EntityCollection<CouponDetail> CouponSavings
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CouponDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputCouponSavingsToCouponDetail", "CouponDetail");
            }
            set
            {
                if (value != null)
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CouponDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputCouponSavingsToCouponDetail", "CouponDetail", value);
                }
            }
        }

        /// <summary>
        /// Validation issues for this summary, exposed under the property's own name and the
        /// matching XML array name "ShoppingCartOrderSummaryVI". If the flags or amounts above are
        /// incomplete, callers can look for the reasons here.
        /// </summary>
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ShoppingCartOrderSummaryOutputShoppingCartOrderSummaryVIToValidationIssue", "ValidationIssue")]
        [XmlArray("ShoppingCartOrderSummaryVI")]
        [XmlArrayItem(ElementName = "ValidationIssue", Type = typeof(ValidationIssue))]
        [DataMember]
        [SoapIgnore]
        public EntityCollection<ValidationIssue> ShoppingCartOrderSummaryVI
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ValidationIssue>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputShoppingCartOrderSummaryVIToValidationIssue", "ValidationIssue");
            }
            set
            {
                if (value != null)
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ValidationIssue>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputShoppingCartOrderSummaryVIToValidationIssue", "ValidationIssue", value);
                }
            }
        }

        /// <summary>
        /// Paid receipt entries, with the property, association, role and XML names spelled as they
        /// stand. All of those strings have to match one another and the model for the collection
        /// to resolve.
        /// </summary>
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ShoppingCartOrderSummaryOutputPaidRecieptDetailsToPaidRecieptDetail", "PaidRecieptDetail")]
        [XmlArray("PaidRecieptDetails")]
        [XmlArrayItem(ElementName = "PaidRecieptDetail", Type = typeof(PaidRecieptDetail))]
        [DataMember]
        [SoapIgnore]
        public EntityCollection<PaidRecieptDetail> PaidRecieptDetails
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<PaidRecieptDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputPaidRecieptDetailsToPaidRecieptDetail", "PaidRecieptDetail");
            }
            set
            {
                if (value != null)
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<PaidRecieptDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputPaidRecieptDetailsToPaidRecieptDetail", "PaidRecieptDetail", value);
                }
            }
        }

        /// <summary>
        /// Employer entries related to this summary, serialized under "EmployerList" with
        /// "EmployerDetail" items. It is separate from the scalar Employer* fields above, which
        /// hold only one employer's identifiers and name.
        /// </summary>
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ShoppingCartOrderSummaryOutputEmployerListToEmployerDetail", "EmployerDetail")]
        [XmlArray("EmployerList")]
        [XmlArrayItem(ElementName = "EmployerDetail", Type = typeof(EmployerDetail))]
        [DataMember]
        [SoapIgnore]
        public EntityCollection<EmployerDetail> EmployerList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<EmployerDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputEmployerListToEmployerDetail", "EmployerDetail");
            }
            set
            {
                // The same null guard as the other collection setters. Assigning null leaves the
                // current employer collection untouched rather than emptying it.
                if (value != null)
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<EmployerDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputEmployerListToEmployerDetail", "EmployerDetail", value);
                }
            }
        }
    }
}

/*
 * Carries one shopping cart order summary as an Entity Framework entity: a string key, billing and
 * shipping parties with their addresses, an item count, money amounts, receipt and payment details
 * and employer data. It also links to one parent GetReceiptOrdersSummaryOutput and to collections
 * of order details, coupon details, validation issues, paid receipt details and employer details.
 * The static factory fills every scalar in one call by going through the public setters, so
 * construction and later edits share one path. Each scalar setter runs the same sequence: compare
 * with the stored field, call the partial Changing hook, report the change as starting, store the
 * value through SetValidValue, report it as done, then call the partial Changed hook. Navigation
 * properties keep no fields; they read and write through the relationship manager by association
 * name and role name, and the attributes decide how each member appears in data contract and XML
 * output.
 */
using System;

namespace Milerel.DataServices.EF.Model.Base.DataModel

{
    #region Entities

    #region ShoppingCartOrderSummaryOutput
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    /// <KeyProperties>
    /// InternalKey
    /// </KeyProperties>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference = true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ShoppingCartOrderSummaryOutput")]
    public partial class ShoppingCartOrderSummaryOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new ShoppingCartOrderSummaryOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="OrderNumber">Initial value of OrderNumber.</param>
        /// <param name="BillMasterCustomerID">Initial value of BillMasterCustomerID.</param>
        /// <param name="BillSubCustomerID">Initial value of BillSubCustomerID.</param>
        /// <param name="BillCustomerName">Initial value of BillCustomerName.</param>
        /// <param name="BillAddressID">Initial value of BillAddressID.</param>
        /// <param name="BillAddressTypeCode">Initial value of BillAddressTypeCode.</param>
        /// <param name="BillAddressStatusCode">Initial value of BillAddressStatusCode.</param>
        /// <param name="BillAddress">Initial value of BillAddress.</param>
        /// <param name="ShipMasterCustomerID">Initial value of ShipMasterCustomerID.</param>
        /// <param name="ShipSubCustomerID">Initial value of ShipSubCustomerID.</param>
        /// <param name="ShipCustomerName">Initial value of ShipCustomerName.</param>
        /// <param name="ShipAddressID">Initial value of ShipAddressID.</param>
        /// <param name="ShipAddressTypeCode">Initial value of ShipAddressTypeCode.</param>
        /// <param name="ShipAddressStatusCode">Initial value of ShipAddressStatusCode.</param>
        /// <param name="ShipAddress">Initial value of ShipAddress.</param>
        /// <param name="NumberOfItems">Initial value of NumberOfItems.</param>
        /// <param name="CanBillPrimaryEmployer">Initial value of CanBillPrimaryEmployer.</param>
        /// <param name="BilledToPrimaryEmployer">Initial value of BilledToPrimaryEmployer.</param>
        /// <param name="HasShippableItems">Initial value of HasShippableItems.</param>
        /// <param name="ShipViaCode">Initial value of ShipViaCode.</param>
        /// <param name="TaxAmount">Initial value of TaxAmount.</param>
        /// <param name="ShippingAmount">Initial value of ShippingAmount.</param>
        /// <param name="TotalAmount">Initial value of TotalAmount.</param>
        /// <param name="BalanceAmount">Initial value of BalanceAmount.</param>
        /// <param name="CurrentDueAmount">Initial value of CurrentDueAmount.</param>
        /// <param name="BillMeLaterAmount">Initial value of BillMeLaterAmount.</param>
        /// <param name="HasMemberPrice">Initial value of HasMemberPrice.</param>
        /// <param name="MemberSavingsAmount">Initial value of MemberSavingsAmount.</param>
        /// <param name="CurrencyCode">Initial value of CurrencyCode.</param>
        /// <param name="ReceiptType">Initial value of ReceiptType.</param>
        /// <param name="ReceiptDate">Initial value of ReceiptDate.</param>
        /// <param name="ReceiptAmount">Initial value of ReceiptAmount.</param>
        /// <param name="ReceiptCurrency">Initial value of ReceiptCurrency.</param>
        /// <param name="PartialCrediCardNumber">Initial value of PartialCrediCardNumber.</param>
        /// <param name="PartialBankAccountNumber">Initial value of PartialBankAccountNumber.</param>
        /// <param name="OrderLineNumbers">Initial value of OrderLineNumbers.</param>
        /// <param name="SubscriptionProductId">Initial value of SubscriptionProductId.</param>
        /// <param name="QualifiedForFreeShipping">Initial value of QualifiedForFreeShipping.</param>
        /// <param name="QualifiedForFreeShippingOrderAmount">Initial value of QualifiedForFreeShippingOrderAmount.</param>
        /// <param name="FreeShippingAmount">Initial value of FreeShippingAmount.</param>
        /// <param name="TotalPrice">Initial value of TotalPrice.</param>
        /// <param name="IsNewOrderOrPayment">Initial value of IsNewOrderOrPayment.</param>
        /// <param name="TotalAdjustment">Initial value of TotalAdjustment.</param>
        /// <param name="EmployerMasterCustomerID">Initial value of EmployerMasterCustomerID.</param>
        /// <param name="EmployerSubCustomerID">Initial value of EmployerSubCustomerID.</param>
        /// <param name="EmployerCustomerName">Initial value of EmployerCustomerName.</param>
        /// <param name="PayPalFlag">Initial value of PayPalFlag.</param>
        /// <param name="OrderBalance">Initial value of OrderBalance.</param>
        /// <param name="operationResult">Initial value of operationResult.</param>
        public static ShoppingCartOrderSummaryOutput CreateShoppingCartOrderSummaryOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNumber, global::System.String BillMasterCustomerID, global::System.Int16 BillSubCustomerID, global::System.String BillCustomerName, global::System.Int64 BillAddressID, global::System.String BillAddressTypeCode, global::System.String BillAddressStatusCode, global::System.String BillAddress, global::System.String ShipMasterCustomerID, global::System.Int16 ShipSubCustomerID, global::System.String ShipCustomerName, global::System.Int64 ShipAddressID, global::System.String ShipAddressTypeCode, global::System.String ShipAddressStatusCode, global::System.String ShipAddress, global::System.Int16 NumberOfItems, global::System.Boolean CanBillPrimaryEmployer, global::System.Boolean BilledToPrimaryEmployer, global::System.Boolean HasShippableItems, global::System.String ShipViaCode, global::System.Decimal TaxAmount, global::System.Decimal ShippingAmount, global::System.Decimal TotalAmount, global::System.Decimal BalanceAmount, global::System.Decimal CurrentDueAmount, global::System.Decimal BillMeLaterAmount, global::System.Boolean HasMemberPrice, global::System.Decimal MemberSavingsAmount, global::System.String CurrencyCode, global::System.String ReceiptType, global::System.DateTime ReceiptDate, global::System.Decimal ReceiptAmount, global::System.String ReceiptCurrency, global::System.String PartialCrediCardNumber, global::System.String PartialBankAccountNumber, global::System.String OrderLineNumbers, global::System.Int64 SubscriptionProductId, global::System.Boolean QualifiedForFreeShipping, global::System.Decimal QualifiedForFreeShippingOrderAmount, global::System.Decimal FreeShippingAmount, global::System.Decimal TotalPrice, global::System.Boolean IsNewOrderOrPayment, global::System.Decimal TotalAdjustment, global::System.String EmployerMasterCustomerID, global::System.Int16 EmployerSubCustomerID, global::System.String EmployerCustomerName, global::System.Boolean PayPalFlag, global::System.Decimal OrderBalance, global::System.Boolean operationResult)
        {
            // Creates the entity with the default constructor and then assigns each argument
            // through its public setter rather than its backing field, so every value passes the
            // same equality check, hooks, reports and SetValidValue call that a later edit would.
            // Each backing field starts out null, so a value-type argument always differs from it
            // and is stored; a string argument that is null equals the null field, so that
            // setter's body is skipped entirely.
            ShoppingCartOrderSummaryOutput shoppingCartOrderSummaryOutput = new ShoppingCartOrderSummaryOutput();
            // With a null InternalKey the setter sees null equal to null and returns early, so the
            // non-nullable check in SetValidValue is never reached and the key stays null without
            // an exception. Any non-null string, including an empty one, is stored.
            shoppingCartOrderSummaryOutput.InternalKey = InternalKey;
            shoppingCartOrderSummaryOutput.NavigationKey = NavigationKey;
            shoppingCartOrderSummaryOutput.OrderNumber = OrderNumber;
            shoppingCartOrderSummaryOutput.BillMasterCustomerID = BillMasterCustomerID;
            // The Int16 argument converts implicitly to Nullable<Int16>; for example 0 becomes a
            // non-null 0, which differs from the initial null and is stored, so this factory never
            // leaves the property null.
            shoppingCartOrderSummaryOutput.BillSubCustomerID = BillSubCustomerID;
            shoppingCartOrderSummaryOutput.BillCustomerName = BillCustomerName;
            shoppingCartOrderSummaryOutput.BillAddressID = BillAddressID;
            shoppingCartOrderSummaryOutput.BillAddressTypeCode = BillAddressTypeCode;
            shoppingCartOrderSummaryOutput.BillAddressStatusCode = BillAddressStatusCode;
            shoppingCartOrderSummaryOutput.BillAddress = BillAddress;
            shoppingCartOrderSummaryOutput.ShipMasterCustomerID = ShipMasterCustomerID;
            // Shipping sub-customer values are copied independently of the billing ones above;
            // passing the same numbers for both is allowed, and nothing here checks whether they
            // match.
            shoppingCartOrderSummaryOutput.ShipSubCustomerID = ShipSubCustomerID;
            shoppingCartOrderSummaryOutput.ShipCustomerName = ShipCustomerName;
            shoppingCartOrderSummaryOutput.ShipAddressID = ShipAddressID;
            shoppingCartOrderSummaryOutput.ShipAddressTypeCode = ShipAddressTypeCode;
            shoppingCartOrderSummaryOutput.ShipAddressStatusCode = ShipAddressStatusCode;
            shoppingCartOrderSummaryOutput.ShipAddress = ShipAddress;
            // NumberOfItems is set from the argument alone; nothing here counts the Details
            // collection, so the number is whatever the caller passes, up to the Int16 limit of
            // 32767.
            shoppingCartOrderSummaryOutput.NumberOfItems = NumberOfItems;
            // Boolean arguments arrive non-nullable, so false is stored as an explicit false
            // instead of leaving the three-state property at null.
            shoppingCartOrderSummaryOutput.CanBillPrimaryEmployer = CanBillPrimaryEmployer;
            shoppingCartOrderSummaryOutput.BilledToPrimaryEmployer = BilledToPrimaryEmployer;
            shoppingCartOrderSummaryOutput.HasShippableItems = HasShippableItems;
            shoppingCartOrderSummaryOutput.ShipViaCode = ShipViaCode;
            // Amounts are copied as given: nothing here adds TaxAmount and ShippingAmount into
            // TotalAmount or checks any sign, so any agreement between the amount properties comes
            // from the caller.
            shoppingCartOrderSummaryOutput.TaxAmount = TaxAmount;
            shoppingCartOrderSummaryOutput.ShippingAmount = ShippingAmount;
            shoppingCartOrderSummaryOutput.TotalAmount = TotalAmount;
            shoppingCartOrderSummaryOutput.BalanceAmount = BalanceAmount;
            shoppingCartOrderSummaryOutput.CurrentDueAmount = CurrentDueAmount;
            shoppingCartOrderSummaryOutput.BillMeLaterAmount = BillMeLaterAmount;
            shoppingCartOrderSummaryOutput.HasMemberPrice = HasMemberPrice;
            shoppingCartOrderSummaryOutput.MemberSavingsAmount = MemberSavingsAmount;
            shoppingCartOrderSummaryOutput.CurrencyCode = CurrencyCode;
            shoppingCartOrderSummaryOutput.ReceiptType = ReceiptType;
            // ReceiptDate arrives as a plain DateTime, so even DateTime.MinValue is stored as a
            // value rather than as null.
            shoppingCartOrderSummaryOutput.ReceiptDate = ReceiptDate;
            shoppingCartOrderSummaryOutput.ReceiptAmount = ReceiptAmount;
            shoppingCartOrderSummaryOutput.ReceiptCurrency = ReceiptCurrency;
            shoppingCartOrderSummaryOutput.PartialCrediCardNumber = PartialCrediCardNumber;
            shoppingCartOrderSummaryOutput.PartialBankAccountNumber = PartialBankAccountNumber;
            shoppingCartOrderSummaryOutput.OrderLineNumbers = OrderLineNumbers;
            // SubscriptionProductId is taken as a plain Int64, so this factory always stores a
            // number here; a null can only be set later through the property.
            shoppingCartOrderSummaryOutput.SubscriptionProductId = SubscriptionProductId;
            shoppingCartOrderSummaryOutput.QualifiedForFreeShipping = QualifiedForFreeShipping;
            shoppingCartOrderSummaryOutput.QualifiedForFreeShippingOrderAmount = QualifiedForFreeShippingOrderAmount;
            shoppingCartOrderSummaryOutput.FreeShippingAmount = FreeShippingAmount;
            shoppingCartOrderSummaryOutput.TotalPrice = TotalPrice;
            shoppingCartOrderSummaryOutput.IsNewOrderOrPayment = IsNewOrderOrPayment;
            shoppingCartOrderSummaryOutput.TotalAdjustment = TotalAdjustment;
            shoppingCartOrderSummaryOutput.EmployerMasterCustomerID = EmployerMasterCustomerID;
            shoppingCartOrderSummaryOutput.EmployerSubCustomerID = EmployerSubCustomerID;
            shoppingCartOrderSummaryOutput.EmployerCustomerName = EmployerCustomerName;
            shoppingCartOrderSummaryOutput.PayPalFlag = PayPalFlag;
            shoppingCartOrderSummaryOutput.OrderBalance = OrderBalance;
            // operationResult is assigned last, so its hooks run after every other scalar of the
            // new object already holds its value.
            shoppingCartOrderSummaryOutput.operationResult = operationResult;
            // None of the navigation properties is touched, so OrderSummaryList and the five
            // collections hold nothing added by this method; related entities have to be attached
            // separately.
            return shoppingCartOrderSummaryOutput;
        }

        #region Primitive Properties
    
        /// <summary>
        /// There are no comments for Property InternalKey in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            // Returns the backing field directly; nothing is loaded or computed on read.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares by value, so assigning an equal string does nothing:
                // no hooks run and no change is reported for a write that changes nothing.
                if (_InternalKey != value)
                {
                    // The Changing hook runs before anything is reported or stored, so a body for
                    // it can still read the old key from _InternalKey and compare it with value;
                    // when no body is supplied the call does nothing.
                    OninternalkeyChanging(value);
                    // Has to come before the field write: the inherited ReportPropertyChanging
                    // marks the start of the edit while the old value is still in place, and
                    // ReportPropertyChanged after the write closes that pair, so reordering or
                    // dropping either call breaks the bracket around the assignment.
                    ReportPropertyChanging("InternalKey");
                    // SetValidValue with false as the nullability flag throws a
                    // ConstraintException for a null string, which matches IsNullable=false on the
                    // attribute; any other string is returned and stored as is.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // The literal "InternalKey" is what identifies the changed member to
                    // listeners, so it has to match the property name exactly.
                    ReportPropertyChanged("InternalKey");
                    // Runs last, after the new key is stored and reported, so a body here sees the
                    // final state of the property.
                    OninternalkeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; it stays null until a non-null value is set through
        /// the property or the factory.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Declared without a body here; a body can be supplied elsewhere in the partial class, and
        /// it must use this exact name, casing and parameter type.
        /// </summary>
        partial void OninternalkeyChanging(global::System.String value);
        partial void OninternalkeyChanged();
    
        /// <summary>
        /// There are no comments for Property NavigationKey in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            // Plain field read, like every scalar getter in this class.
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Null and the empty string count as different, so changing "" to null runs the
                // full hook and report sequence even though both look blank.
                if (_NavigationKey != value)
                {
                    OnnavigationkeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // The true flag lets SetValidValue accept null, matching IsNullable=true, so
                    // unlike InternalKey this key can be cleared.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnnavigationkeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnnavigationkeyChanging(global::System.String value);
        partial void OnnavigationkeyChanged();
    
        /// <summary>
        /// There are no comments for Property OrderNumber in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                // The comparison is ordinal and case-sensitive, so replacing "ab12" with "AB12"
                // counts as a change and is reported.
                if (_OrderNumber != value)
                {
                    OnordernumberChanging(value);
                    ReportPropertyChanging("OrderNumber");
                    // No trimming, length limit or format check is applied; whatever string
                    // arrives, null included, is stored.
                    _OrderNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                    OnordernumberChanged();
                }
            }
        }
        private global::System.String _OrderNumber;
        partial void OnordernumberChanging(global::System.String value);
        partial void OnordernumberChanged();
    
        /// <summary>
        /// There are no comments for Property BillMasterCustomerID in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String BillMasterCustomerID
        {
            get
            {
                return _BillMasterCustomerID;
            }
            set
            {
                if (_BillMasterCustomerID != value)
                {
                    // Receives the incoming value while _BillMasterCustomerID still holds the old
                    // one; an exception thrown from a body here propagates out of the setter
                    // before anything is reported or stored, so the field keeps its old value.
                    OnbillmastercustomeridChanging(value);
                    ReportPropertyChanging("BillMasterCustomerID");
                    // Same nullable string handling as the other optional text properties:
                    // SetValidValue passes any string through, null included.
                    _BillMasterCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillMasterCustomerID");
                    OnbillmastercustomeridChanged();
                }
            }
        }
        private global::System.String _BillMasterCustomerID;
        partial void OnbillmastercustomeridChanging(global::System.String value);
        partial void OnbillmastercustomeridChanged();
    
        /// <summary>
        /// There are no comments for Property BillSubCustomerID in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int16> BillSubCustomerID
        {
            get
            {
                return _BillSubCustomerID;
            }
            set
            {
                // Comparison on Nullable<Int16> is lifted: null against 0 is unequal, so setting 0
                // on a fresh object is a change, while two nulls or two equal numbers are not.
                if (_BillSubCustomerID != value)
                {
                    OnbillsubcustomeridChanging(value);
                    ReportPropertyChanging("BillSubCustomerID");
                    // This SetValidValue overload for a nullable value type takes no nullability
                    // flag and hands back the value as passed, null included.
                    _BillSubCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillSubCustomerID");
                    OnbillsubcustomeridChanged();
                }
            }
        }
        /// <summary>
        /// Int16 limits the value to the range -32768 to 32767; a wider number has to be narrowed
        /// by the caller before it can be assigned.
        /// </summary>
        private Nullable<global::System.Int16> _BillSubCustomerID;
        partial void OnbillsubcustomeridChanging(Nullable<global::System.Int16> value);
        partial void OnbillsubcustomeridChanged();
    
        /// <summary>
        /// There are no comments for Property BillCustomerName in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String BillCustomerName
        {
            get
            {
                return _BillCustomerName;
            }
            set
            {
                // An assignment that only changes letter case, such as "smith" to "Smith", differs
                // under ordinal comparison and so goes through the full sequence.
                if (_BillCustomerName != value)
                {
                    OnbillcustomernameChanging(value);
                    ReportPropertyChanging("BillCustomerName");
                    // Stored between the two reports, so anything reacting to
                    // ReportPropertyChanged already reads the new name through the getter.
                    _BillCustomerName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillCustomerName");
                    // Runs after the report, so a body that sets another property from here starts
                    // a separate hook and report sequence for that property.
                    OnbillcustomernameChanged();
                }
            }
        }
        private global::System.String _BillCustomerName;
        partial void OnbillcustomernameChanging(global::System.String value);
        partial void OnbillcustomernameChanged();
    
        /// <summary>
        /// There are no comments for Property BillAddressID in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int64> BillAddressID
        {
            get
            {
                return _BillAddressID;
            }
            set
            {
                // Assigning the same number twice is a no-op: with 42 stored, assigning 42
                // compares equal, so hooks and reports run only on the first assignment.
                if (_BillAddressID != value)
                {
                    OnbilladdressidChanging(value);
                    ReportPropertyChanging("BillAddressID");
                    _BillAddressID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillAddressID");
                    OnbilladdressidChanged();
                }
            }
        }
        /// <summary>
        /// Nullable Int64 field; null means no value has been set, and the factory always replaces
        /// that null with a number.
        /// </summary>
        private Nullable<global::System.Int64> _BillAddressID;
        partial void OnbilladdressidChanging(Nullable<global::System.Int64> value);
        partial void OnbilladdressidChanged();
    
        /// <summary>
        /// There are no comments for Property BillAddressTypeCode in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String BillAddressTypeCode
        {
            get
            {
                return _BillAddressTypeCode;
            }
            set
            {
                // Codes are compared as whole strings, so a value that differs only by a trailing
                // space counts as a change.
                if (_BillAddressTypeCode != value)
                {
                    OnbilladdresstypecodeChanging(value);
                    ReportPropertyChanging("BillAddressTypeCode");
                    // No check limits the value to any set of codes; the entity stores whatever
                    // string it is given.
                    _BillAddressTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillAddressTypeCode");
                    OnbilladdresstypecodeChanged();
                }
            }
        }
        private global::System.String _BillAddressTypeCode;
        partial void OnbilladdresstypecodeChanging(global::System.String value);
        partial void OnbilladdresstypecodeChanged();
    
        /// <summary>
        /// There are no comments for Property BillAddressStatusCode in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String BillAddressStatusCode
        {
            get
            {
                return _BillAddressStatusCode;
            }
            set
            {
                if (_BillAddressStatusCode != value)
                {
                    OnbilladdressstatuscodeChanging(value);
                    ReportPropertyChanging("BillAddressStatusCode");
                    // Stored without validation, like BillAddressTypeCode; the two codes are
                    // independent, and setting one never touches the other.
                    _BillAddressStatusCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillAddressStatusCode");
                    OnbilladdressstatuscodeChanged();
                }
            }
        }
        private global::System.String _BillAddressStatusCode;
        partial void OnbilladdressstatuscodeChanging(global::System.String value);
        partial void OnbilladdressstatuscodeChanged();
    
        /// <summary>
        /// There are no comments for Property BillAddress in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String BillAddress
        {
            get
            {
                return _BillAddress;
            }
            set
            {
                // Held as one string; nothing here relates it to BillAddressID, so the text and
                // the ID can disagree if they are set separately.
                if (_BillAddress != value)
                {
                    OnbilladdressChanging(value);
                    ReportPropertyChanging("BillAddress");
                    // Accepts null through the true flag, so the address text can be cleared while
                    // BillAddressID still holds a number.
                    _BillAddress = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillAddress");
                    OnbilladdressChanged();
                }
            }
        }
        private global::System.String _BillAddress;
        partial void OnbilladdressChanging(global::System.String value);
        partial void OnbilladdressChanged();
    
        /// <summary>
        /// There are no comments for Property ShipMasterCustomerID in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ShipMasterCustomerID
        {
            get
            {
                return _ShipMasterCustomerID;
            }
            set
            {
                // Independent of BillMasterCustomerID: no code in this class copies or compares
                // billing and shipping values, so each pair is set on its own.
                if (_ShipMasterCustomerID != value)
                {
                    OnshipmastercustomeridChanging(value);
                    ReportPropertyChanging("ShipMasterCustomerID");
                    // Nullable like its billing counterpart; a null here leaves the shipping party
                    // without an ID while the billing party may still have one.
                    _ShipMasterCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerID");
                    OnshipmastercustomeridChanged();
                }
            }
        }
        private global::System.String _ShipMasterCustomerID;
        partial void OnshipmastercustomeridChanging(global::System.String value);
        partial void OnshipmastercustomeridChanged();
    
        /// <summary>
        /// There are no comments for Property ShipSubCustomerID in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int16> ShipSubCustomerID
        {
            get
            {
                return _ShipSubCustomerID;
            }
            set
            {
                // Same lifted comparison as BillSubCustomerID: -1 against null is a change, -1
                // against -1 is not.
                if (_ShipSubCustomerID != value)
                {
                    OnshipsubcustomeridChanging(value);
                    ReportPropertyChanging("ShipSubCustomerID");
                    // Stores any Int16, including negative values; the setter does no range check
                    // beyond what the type allows.
                    _ShipSubCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerID");
                    OnshipsubcustomeridChanged();
                }
            }
        }
        private Nullable<global::System.Int16> _ShipSubCustomerID;
        partial void OnshipsubcustomeridChanging(Nullable<global::System.Int16> value);
        partial void OnshipsubcustomeridChanged();
    
        /// <summary>
        /// There are no comments for Property ShipCustomerName in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ShipCustomerName
        {
            get
            {
                return _ShipCustomerName;
            }
            set
            {
                if (_ShipCustomerName != value)
                {
                    OnshipcustomernameChanging(value);
                    ReportPropertyChanging("ShipCustomerName");
                    // Stored with no link to ShipMasterCustomerID, so changing the ID does not
                    // clear or update this name.
                    _ShipCustomerName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipCustomerName");
                    OnshipcustomernameChanged();
                }
            }
        }
        private global::System.String _ShipCustomerName;
        partial void OnshipcustomernameChanging(global::System.String value);
        partial void OnshipcustomernameChanged();
    
        /// <summary>
        /// There are no comments for Property ShipAddressID in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int64> ShipAddressID
        {
            get
            {
                return _ShipAddressID;
            }
            set
            {
                // Only a different number or a switch between null and a number passes this guard;
                // reassigning the current ID runs nothing.
                if (_ShipAddressID != value)
                {
                    OnshipaddressidChanging(value);
                    ReportPropertyChanging("ShipAddressID");
                    // No lookup is made against any address store; the number is kept exactly as
                    // set.
                    _ShipAddressID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipAddressID");
                    OnshipaddressidChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ShipAddressID;
        partial void OnshipaddressidChanging(Nullable<global::System.Int64> value);
        partial void OnshipaddressidChanged();
    
        /// <summary>
        /// There are no comments for Property ShipAddressTypeCode in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnshipaddresstypecodeChanging(value);
                    ReportPropertyChanging("ShipAddressTypeCode");
                    // Like BillAddressTypeCode, taken as free text with no check against a list of
                    // codes.
                    _ShipAddressTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipAddressTypeCode");
                    OnshipaddresstypecodeChanged();
                }
            }
        }
        private global::System.String _ShipAddressTypeCode;
        partial void OnshipaddresstypecodeChanging(global::System.String value);
        partial void OnshipaddresstypecodeChanged();
    
        /// <summary>
        /// There are no comments for Property ShipAddressStatusCode in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ShipAddressStatusCode
        {
            get
            {
                return _ShipAddressStatusCode;
            }
            set
            {
                if (_ShipAddressStatusCode != value)
                {
                    OnshipaddressstatuscodeChanging(value);
                    ReportPropertyChanging("ShipAddressStatusCode");
                    // Nullable string; clearing it with null is allowed and is reported like any
                    // other change.
                    _ShipAddressStatusCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipAddressStatusCode");
                    OnshipaddressstatuscodeChanged();
                }
            }
        }
        private global::System.String _ShipAddressStatusCode;
        partial void OnshipaddressstatuscodeChanging(global::System.String value);
        partial void OnshipaddressstatuscodeChanged();
    
        /// <summary>
        /// There are no comments for Property ShipAddress in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ShipAddress
        {
            get
            {
                return _ShipAddress;
            }
            set
            {
                if (_ShipAddress != value)
                {
                    OnshipaddressChanging(value);
                    ReportPropertyChanging("ShipAddress");
                    // Stored independently of ShipAddressID and of HasShippableItems; setting an
                    // address does not change either.
                    _ShipAddress = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipAddress");
                    OnshipaddressChanged();
                }
            }
        }
        private global::System.String _ShipAddress;
        partial void OnshipaddressChanging(global::System.String value);
        partial void OnshipaddressChanged();
    
        /// <summary>
        /// There are no comments for Property NumberOfItems in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int16> NumberOfItems
        {
            get
            {
                return _NumberOfItems;
            }
            set
            {
                // Compares against the stored count only; nothing ties this number to how many
                // entries Details holds, so the class does not keep the two in step.
                if (_NumberOfItems != value)
                {
                    OnnumberofitemsChanging(value);
                    ReportPropertyChanging("NumberOfItems");
                    // No check rejects a negative count; any Int16 value, for example -1, is
                    // stored.
                    _NumberOfItems = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NumberOfItems");
                    OnnumberofitemsChanged();
                }
            }
        }
        /// <summary>
        /// Int16 count with a maximum of 32767; the factory's Int16 parameter carries the same
        /// limit.
        /// </summary>
        private Nullable<global::System.Int16> _NumberOfItems;
        partial void OnnumberofitemsChanging(Nullable<global::System.Int16> value);
        partial void OnnumberofitemsChanged();
    
        /// <summary>
        /// There are no comments for Property CanBillPrimaryEmployer in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> CanBillPrimaryEmployer
        {
            get
            {
                return _CanBillPrimaryEmployer;
            }
            set
            {
                // Nullable<Boolean> has three states, and going from null to false is a change
                // that is reported, so an explicit false and an unset value stay distinguishable.
                if (_CanBillPrimaryEmployer != value)
                {
                    OncanbillprimaryemployerChanging(value);
                    ReportPropertyChanging("CanBillPrimaryEmployer");
                    // Stored as passed; null, true and false are all accepted.
                    _CanBillPrimaryEmployer = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanBillPrimaryEmployer");
                    OncanbillprimaryemployerChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _CanBillPrimaryEmployer;
        partial void OncanbillprimaryemployerChanging(Nullable<global::System.Boolean> value);
        partial void OncanbillprimaryemployerChanged();
    
        /// <summary>
        /// There are no comments for Property BilledToPrimaryEmployer in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> BilledToPrimaryEmployer
        {
            get
            {
                return _BilledToPrimaryEmployer;
            }
            set
            {
                // Stored independently of CanBillPrimaryEmployer; the setter does not check that
                // CanBillPrimaryEmployer is true before accepting true here.
                if (_BilledToPrimaryEmployer != value)
                {
                    OnbilledtoprimaryemployerChanging(value);
                    ReportPropertyChanging("BilledToPrimaryEmployer");
                    _BilledToPrimaryEmployer = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BilledToPrimaryEmployer");
                    OnbilledtoprimaryemployerChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _BilledToPrimaryEmployer;
        partial void OnbilledtoprimaryemployerChanging(Nullable<global::System.Boolean> value);
        partial void OnbilledtoprimaryemployerChanged();
    
        /// <summary>
        /// There are no comments for Property HasShippableItems in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> HasShippableItems
        {
            get
            {
                return _HasShippableItems;
            }
            set
            {
                // HasShippableItems is not derived from Details or ShipViaCode; it holds whatever
                // the caller sets.
                if (_HasShippableItems != value)
                {
                    OnhasshippableitemsChanging(value);
                    ReportPropertyChanging("HasShippableItems");
                    _HasShippableItems = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("HasShippableItems");
                    OnhasshippableitemsChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _HasShippableItems;
        partial void OnhasshippableitemsChanging(Nullable<global::System.Boolean> value);
        partial void OnhasshippableitemsChanged();
    
        /// <summary>
        /// There are no comments for Property ShipViaCode in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ShipViaCode
        {
            get
            {
                return _ShipViaCode;
            }
            set
            {
                // Free-text code compared ordinally; changing its case alone is reported as a
                // change.
                if (_ShipViaCode != value)
                {
                    OnshipviacodeChanging(value);
                    ReportPropertyChanging("ShipViaCode");
                    // Nothing links this value to ShippingAmount, so setting a different code
                    // leaves the amount as it was.
                    _ShipViaCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipViaCode");
                    OnshipviacodeChanged();
                }
            }
        }
        private global::System.String _ShipViaCode;
        partial void OnshipviacodeChanging(global::System.String value);
        partial void OnshipviacodeChanged();
    
        /// <summary>
        /// There are no comments for Property TaxAmount in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> TaxAmount
        {
            get
            {
                return _TaxAmount;
            }
            set
            {
                // Decimal equality ignores trailing zeros: with 5.0 stored, assigning 5.00
                // compares equal, so nothing is reported and the field keeps the 5.0 form, which
                // still prints as "5.0".
                if (_TaxAmount != value)
                {
                    OntaxamountChanging(value);
                    ReportPropertyChanging("TaxAmount");
                    // Stored without rounding, so a value such as 0.125 keeps all its digits; any
                    // rounding to currency precision happens outside this setter.
                    _TaxAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TaxAmount");
                    OntaxamountChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _TaxAmount;
        partial void OntaxamountChanging(Nullable<global::System.Decimal> value);
        partial void OntaxamountChanged();
    
        /// <summary>
        /// There are no comments for Property ShippingAmount in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> ShippingAmount
        {
            get
            {
                return _ShippingAmount;
            }
            set
            {
                // Not changed when FreeShippingAmount or QualifiedForFreeShipping change; each
                // holds its own value with no link in this class.
                if (_ShippingAmount != value)
                {
                    OnshippingamountChanging(value);
                    ReportPropertyChanging("ShippingAmount");
                    // Accepts null, negative and zero amounts alike; no sign or range check is
                    // made.
                    _ShippingAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShippingAmount");
                    OnshippingamountChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _ShippingAmount;
        partial void OnshippingamountChanging(Nullable<global::System.Decimal> value);
        partial void OnshippingamountChanged();
    
        /// <summary>
        /// There are no comments for Property TotalAmount in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> TotalAmount
        {
            get
            {
                return _TotalAmount;
            }
            set
            {
                // Not recomputed when TaxAmount or ShippingAmount change; a caller that edits
                // either has to update this value itself for them to agree.
                if (_TotalAmount != value)
                {
                    OntotalamountChanging(value);
                    ReportPropertyChanging("TotalAmount");
                    // Stored as given; for example TaxAmount 2 and ShippingAmount 3 with
                    // TotalAmount 4 are all kept as set, since no property here reads another.
                    _TotalAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalAmount");
                    OntotalamountChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _TotalAmount;
        partial void OntotalamountChanging(Nullable<global::System.Decimal> value);
        partial void OntotalamountChanged();
    
        /// <summary>
        /// There are no comments for Property BalanceAmount in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> BalanceAmount
        {
            get
            {
                return _BalanceAmount;
            }
            set
            {
                // Compared by numeric value, so 0 and 0.00 are equal and switching between them
                // runs nothing.
                if (_BalanceAmount != value)
                {
                    OnbalanceamountChanging(value);
                    ReportPropertyChanging("BalanceAmount");
                    // Independent of OrderBalance and CurrentDueAmount; updating this amount
                    // changes neither of them.
                    _BalanceAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BalanceAmount");
                    OnbalanceamountChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _BalanceAmount;
        partial void OnbalanceamountChanging(Nullable<global::System.Decimal> value);
        partial void OnbalanceamountChanged();
    
        /// <summary>
        /// There are no comments for Property CurrentDueAmount in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> CurrentDueAmount
        {
            get
            {
                return _CurrentDueAmount;
            }
            set
            {
                // A change from null to 0 passes the guard, because a lifted comparison treats
                // null as different from any number.
                if (_CurrentDueAmount != value)
                {
                    OncurrentdueamountChanging(value);
                    ReportPropertyChanging("CurrentDueAmount");
                    // Kept as passed, with no relation enforced to BalanceAmount or TotalAmount.
                    _CurrentDueAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CurrentDueAmount");
                    OncurrentdueamountChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _CurrentDueAmount;
        partial void OncurrentdueamountChanging(Nullable<global::System.Decimal> value);
        partial void OncurrentdueamountChanged();
    
        /// <summary>
        /// There are no comments for Property BillMeLaterAmount in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> BillMeLaterAmount
        {
            get
            {
                return _BillMeLaterAmount;
            }
            set
            {
                // Only a numeric difference or a switch to or from null gets past this check.
                if (_BillMeLaterAmount != value)
                {
                    OnbillmelateramountChanging(value);
                    ReportPropertyChanging("BillMeLaterAmount");
                    // Stored without any check against TotalAmount, so this amount can exceed it.
                    _BillMeLaterAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillMeLaterAmount");
                    OnbillmelateramountChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _BillMeLaterAmount;
        partial void OnbillmelateramountChanging(Nullable<global::System.Decimal> value);
        partial void OnbillmelateramountChanged();
    
        /// <summary>
        /// There are no comments for Property HasMemberPrice in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> HasMemberPrice
        {
            get
            {
                return _HasMemberPrice;
            }
            set
            {
                // Three-state flag; true, false and null each count as distinct values for the
                // change check.
                if (_HasMemberPrice != value)
                {
                    OnhasmemberpriceChanging(value);
                    ReportPropertyChanging("HasMemberPrice");
                    // Independent of MemberSavingsAmount: setting this flag to false leaves any
                    // savings amount in place.
                    _HasMemberPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("HasMemberPrice");
                    OnhasmemberpriceChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _HasMemberPrice;
        partial void OnhasmemberpriceChanging(Nullable<global::System.Boolean> value);
        partial void OnhasmemberpriceChanged();
    
        /// <summary>
        /// There are no comments for Property MemberSavingsAmount in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> MemberSavingsAmount
        {
            get
            {
                return _MemberSavingsAmount;
            }
            set
            {
                // A value that differs only in scale, such as 3.5 versus 3.50, is treated as
                // unchanged and the stored form stays 3.5.
                if (_MemberSavingsAmount != value)
                {
                    OnmembersavingsamountChanging(value);
                    ReportPropertyChanging("MemberSavingsAmount");
                    // Accepts any decimal, including negative values and null.
                    _MemberSavingsAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberSavingsAmount");
                    OnmembersavingsamountChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _MemberSavingsAmount;
        partial void OnmembersavingsamountChanging(Nullable<global::System.Decimal> value);
        partial void OnmembersavingsamountChanged();
    
        /// <summary>
        /// There are no comments for Property CurrencyCode in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                // Currency codes are matched ordinally, so "usd" and "USD" count as different
                // values.
                if (_CurrencyCode != value)
                {
                    OncurrencycodeChanging(value);
                    ReportPropertyChanging("CurrencyCode");
                    // Plain string with no format check; whether it matches ReceiptCurrency is not
                    // enforced anywhere in this class.
                    _CurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                    OncurrencycodeChanged();
                }
            }
        }
        private global::System.String _CurrencyCode;
        partial void OncurrencycodeChanging(global::System.String value);
        partial void OncurrencycodeChanged();
    
        /// <summary>
        /// There are no comments for Property ReceiptType in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ReceiptType
        {
            get
            {
                return _ReceiptType;
            }
            set
            {
                // Free text like the other codes here; its value does not affect any other receipt
                // property.
                if (_ReceiptType != value)
                {
                    OnreceipttypeChanging(value);
                    ReportPropertyChanging("ReceiptType");
                    // Accepts null through the true flag, so a receipt type can be cleared on its
                    // own.
                    _ReceiptType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReceiptType");
                    OnreceipttypeChanged();
                }
            }
        }
        private global::System.String _ReceiptType;
        partial void OnreceipttypeChanging(global::System.String value);
        partial void OnreceipttypeChanged();
    
        /// <summary>
        /// There are no comments for Property ReceiptDate in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> ReceiptDate
        {
            get
            {
                return _ReceiptDate;
            }
            set
            {
                // DateTime comparison uses ticks only: two values with the same ticks but
                // different DateTimeKind compare equal, so changing only the Kind is skipped and
                // the old Kind is kept.
                if (_ReceiptDate != value)
                {
                    OnreceiptdateChanging(value);
                    ReportPropertyChanging("ReceiptDate");
                    // Stored as passed; no time zone conversion or truncation to a date happens in
                    // this setter.
                    _ReceiptDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReceiptDate");
                    OnreceiptdateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _ReceiptDate;
        partial void OnreceiptdateChanging(Nullable<global::System.DateTime> value);
        partial void OnreceiptdateChanged();
    
        /// <summary>
        /// There are no comments for Property ReceiptAmount in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> ReceiptAmount
        {
            get
            {
                return _ReceiptAmount;
            }
            set
            {
                // Compared by numeric value, so 100 and 100.00 count as the same receipt amount.
                if (_ReceiptAmount != value)
                {
                    OnreceiptamountChanging(value);
                    ReportPropertyChanging("ReceiptAmount");
                    // Not checked against TotalAmount or any balance; the receipt amount is stored
                    // on its own.
                    _ReceiptAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReceiptAmount");
                    OnreceiptamountChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _ReceiptAmount;
        partial void OnreceiptamountChanging(Nullable<global::System.Decimal> value);
        partial void OnreceiptamountChanged();
    
        /// <summary>
        /// There are no comments for Property ReceiptCurrency in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ReceiptCurrency
        {
            get
            {
                return _ReceiptCurrency;
            }
            set
            {
                // Compared ordinally and stored without checking it against CurrencyCode, so the
                // two currency fields can differ.
                if (_ReceiptCurrency != value)
                {
                    OnreceiptcurrencyChanging(value);
                    ReportPropertyChanging("ReceiptCurrency");
                    _ReceiptCurrency = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReceiptCurrency");
                    OnreceiptcurrencyChanged();
                }
            }
        }
        private global::System.String _ReceiptCurrency;
        partial void OnreceiptcurrencyChanging(global::System.String value);
        partial void OnreceiptcurrencyChanged();
    
        /// <summary>
        /// There are no comments for Property PartialCrediCardNumber in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PartialCrediCardNumber
        {
            get
            {
                return _PartialCrediCardNumber;
            }
            set
            {
                // Compared as a whole string; any character difference, including a leading zero,
                // is a change.
                if (_PartialCrediCardNumber != value)
                {
                    // The hook names here are spelled OnpartialcrediCardnumberChanging and
                    // OnpartialcrediCardnumberChanged, with a capital C in the middle; a body for
                    // either has to match that spelling exactly, since a differently cased name
                    // has no matching declaration and will not compile.
                    OnpartialcrediCardnumberChanging(value);
                    ReportPropertyChanging("PartialCrediCardNumber");
                    // Held as text, so leading zeros survive; no masking, length or digit check is
                    // done here.
                    _PartialCrediCardNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PartialCrediCardNumber");
                    OnpartialcrediCardnumberChanged();
                }
            }
        }
        private global::System.String _PartialCrediCardNumber;
        partial void OnpartialcrediCardnumberChanging(global::System.String value);
        partial void OnpartialcrediCardnumberChanged();
    
        /// <summary>
        /// There are no comments for Property PartialBankAccountNumber in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PartialBankAccountNumber
        {
            get
            {
                return _PartialBankAccountNumber;
            }
            set
            {
                // Ordinal string comparison, like the other text properties, so whitespace and
                // case differences are reported as changes.
                if (_PartialBankAccountNumber != value)
                {
                    OnpartialbankaccountnumberChanging(value);
                    ReportPropertyChanging("PartialBankAccountNumber");
                    // Stored as passed; the setter does no masking or length check, and nothing
                    // links it to PartialCrediCardNumber.
                    _PartialBankAccountNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PartialBankAccountNumber");
                    OnpartialbankaccountnumberChanged();
                }
            }
        }
        private global::System.String _PartialBankAccountNumber;
        partial void OnpartialbankaccountnumberChanging(global::System.String value);
        partial void OnpartialbankaccountnumberChanged();
    
        /// <summary>
        /// There are no comments for Property OrderLineNumbers in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrderLineNumbers
        {
            get
            {
                return _OrderLineNumbers;
            }
            set
            {
                // One string rather than a list, so reordering the same numbers inside it still
                // counts as a change.
                if (_OrderLineNumbers != value)
                {
                    OnorderlinenumbersChanging(value);
                    ReportPropertyChanging("OrderLineNumbers");
                    // Any separator inside the string is neither parsed nor validated by this
                    // class.
                    _OrderLineNumbers = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderLineNumbers");
                    OnorderlinenumbersChanged();
                }
            }
        }
        private global::System.String _OrderLineNumbers;
        partial void OnorderlinenumbersChanging(global::System.String value);
        partial void OnorderlinenumbersChanged();
    
        /// <summary>
        /// There are no comments for Property SubscriptionProductId in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int64> SubscriptionProductId
        {
            get
            {
                return _SubscriptionProductId;
            }
            set
            {
                // A change from one ID to another, or between null and an ID, runs the full
                // sequence; the same ID runs nothing.
                if (_SubscriptionProductId != value)
                {
                    OnsubscriptionproductidChanging(value);
                    ReportPropertyChanging("SubscriptionProductId");
                    // Int64 range; the value is not looked up against any product, so any number
                    // is accepted.
                    _SubscriptionProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubscriptionProductId");
                    OnsubscriptionproductidChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _SubscriptionProductId;
        partial void OnsubscriptionproductidChanging(Nullable<global::System.Int64> value);
        partial void OnsubscriptionproductidChanged();
    
        /// <summary>
        /// There are no comments for Property QualifiedForFreeShipping in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> QualifiedForFreeShipping
        {
            get
            {
                return _QualifiedForFreeShipping;
            }
            set
            {
                // Three-state flag; moving from true to null is reported like any other change.
                if (_QualifiedForFreeShipping != value)
                {
                    OnqualifiedforfreeshippingChanging(value);
                    ReportPropertyChanging("QualifiedForFreeShipping");
                    // Not derived from QualifiedForFreeShippingOrderAmount or FreeShippingAmount;
                    // each is set on its own.
                    _QualifiedForFreeShipping = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("QualifiedForFreeShipping");
                    OnqualifiedforfreeshippingChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _QualifiedForFreeShipping;
        partial void OnqualifiedforfreeshippingChanging(Nullable<global::System.Boolean> value);
        partial void OnqualifiedforfreeshippingChanged();
    
        /// <summary>
        /// There are no comments for Property QualifiedForFreeShippingOrderAmount in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> QualifiedForFreeShippingOrderAmount
        {
            get
            {
                return _QualifiedForFreeShippingOrderAmount;
            }
            set
            {
                // Decimal equality ignores scale, so 50 and 50.00 are the same value here and
                // reassigning one as the other runs nothing.
                if (_QualifiedForFreeShippingOrderAmount != value)
                {
                    OnqualifiedforfreeshippingorderamountChanging(value);
                    ReportPropertyChanging("QualifiedForFreeShippingOrderAmount");
                    // Stored without comparison to TotalAmount or any other amount; this class
                    // applies no rule to it.
                    _QualifiedForFreeShippingOrderAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("QualifiedForFreeShippingOrderAmount");
                    OnqualifiedforfreeshippingorderamountChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _QualifiedForFreeShippingOrderAmount;
        partial void OnqualifiedforfreeshippingorderamountChanging(Nullable<global::System.Decimal> value);
        partial void OnqualifiedforfreeshippingorderamountChanged();
    
        /// <summary>
        /// There are no comments for Property FreeShippingAmount in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> FreeShippingAmount
        {
            get
            {
                return _FreeShippingAmount;
            }
            set
            {
                // Only a real numeric difference, or a switch to or from null, passes this guard.
                if (_FreeShippingAmount != value)
                {
                    OnfreeshippingamountChanging(value);
                    ReportPropertyChanging("FreeShippingAmount");
                    // Does not change ShippingAmount; the two amounts are kept side by side and
                    // never combined here.
                    _FreeShippingAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FreeShippingAmount");
                    OnfreeshippingamountChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _FreeShippingAmount;
        partial void OnfreeshippingamountChanging(Nullable<global::System.Decimal> value);
        partial void OnfreeshippingamountChanged();
    
        /// <summary>
        /// There are no comments for Property TotalPrice in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> TotalPrice
        {
            get
            {
                return _TotalPrice;
            }
            set
            {
                // Separate from TotalAmount; neither setter reads or updates the other.
                if (_TotalPrice != value)
                {
                    OntotalpriceChanging(value);
                    ReportPropertyChanging("TotalPrice");
                    // Accepts any decimal or null, with no rounding or sign check.
                    _TotalPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalPrice");
                    OntotalpriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _TotalPrice;
        partial void OntotalpriceChanging(Nullable<global::System.Decimal> value);
        partial void OntotalpriceChanged();
    
        /// <summary>
        /// There are no comments for Property IsNewOrderOrPayment in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsNewOrderOrPayment
        {
            get
            {
                return _IsNewOrderOrPayment;
            }
            set
            {
                // Three-state flag like the other Boolean properties; null is a valid stored
                // state.
                if (_IsNewOrderOrPayment != value)
                {
                    OnisneworderorpaymentChanging(value);
                    ReportPropertyChanging("IsNewOrderOrPayment");
                    // Stored without affecting any other property; the flag has no effect inside
                    // this class.
                    _IsNewOrderOrPayment = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsNewOrderOrPayment");
                    OnisneworderorpaymentChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsNewOrderOrPayment;
        partial void OnisneworderorpaymentChanging(Nullable<global::System.Boolean> value);
        partial void OnisneworderorpaymentChanged();
    
        /// <summary>
        /// There are no comments for Property TotalAdjustment in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> TotalAdjustment
        {
            get
            {
                return _TotalAdjustment;
            }
            set
            {
                // A change of sign, such as 2 to -2, is a real difference and is reported.
                if (_TotalAdjustment != value)
                {
                    OntotaladjustmentChanging(value);
                    ReportPropertyChanging("TotalAdjustment");
                    // Can hold negative values; no sign or range check is made.
                    _TotalAdjustment = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalAdjustment");
                    OntotaladjustmentChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _TotalAdjustment;
        partial void OntotaladjustmentChanging(Nullable<global::System.Decimal> value);
        partial void OntotaladjustmentChanged();
    
        /// <summary>
        /// There are no comments for Property EmployerMasterCustomerID in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EmployerMasterCustomerID
        {
            get
            {
                return _EmployerMasterCustomerID;
            }
            set
            {
                // Separate from EmployerList; setting these employer scalars neither adds nor
                // selects an entry in that collection.
                if (_EmployerMasterCustomerID != value)
                {
                    OnemployermastercustomeridChanging(value);
                    ReportPropertyChanging("EmployerMasterCustomerID");
                    // Nullable string, so the employer ID can be cleared while
                    // EmployerCustomerName still holds a name.
                    _EmployerMasterCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmployerMasterCustomerID");
                    OnemployermastercustomeridChanged();
                }
            }
        }
        private global::System.String _EmployerMasterCustomerID;
        partial void OnemployermastercustomeridChanging(global::System.String value);
        partial void OnemployermastercustomeridChanged();
    
        /// <summary>
        /// There are no comments for Property EmployerSubCustomerID in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int16> EmployerSubCustomerID
        {
            get
            {
                return _EmployerSubCustomerID;
            }
            set
            {
                // Lifted comparison, so null and 0 are distinct and switching between them is
                // reported.
                if (_EmployerSubCustomerID != value)
                {
                    OnemployersubcustomeridChanging(value);
                    ReportPropertyChanging("EmployerSubCustomerID");
                    // Any Int16 is accepted; the value is not checked against BillSubCustomerID or
                    // ShipSubCustomerID.
                    _EmployerSubCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EmployerSubCustomerID");
                    OnemployersubcustomeridChanged();
                }
            }
        }
        private Nullable<global::System.Int16> _EmployerSubCustomerID;
        partial void OnemployersubcustomeridChanging(Nullable<global::System.Int16> value);
        partial void OnemployersubcustomeridChanged();
    
        /// <summary>
        /// There are no comments for Property EmployerCustomerName in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EmployerCustomerName
        {
            get
            {
                return _EmployerCustomerName;
            }
            set
            {
                // Ordinal comparison, so a name that differs only in case is still a change.
                if (_EmployerCustomerName != value)
                {
                    OnemployercustomernameChanging(value);
                    ReportPropertyChanging("EmployerCustomerName");
                    // Stored on its own; nothing updates it when EmployerMasterCustomerID changes.
                    _EmployerCustomerName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmployerCustomerName");
                    OnemployercustomernameChanged();
                }
            }
        }
        private global::System.String _EmployerCustomerName;
        partial void OnemployercustomernameChanging(global::System.String value);
        partial void OnemployercustomernameChanged();
    
        /// <summary>
        /// There are no comments for Property PayPalFlag in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> PayPalFlag
        {
            get
            {
                return _PayPalFlag;
            }
            set
            {
                // Three-state flag; null, true and false each pass through SetValidValue
                // unchanged.
                if (_PayPalFlag != value)
                {
                    OnpaypalflagChanging(value);
                    ReportPropertyChanging("PayPalFlag");
                    // Stored independently of the receipt and card fields; no other property reads
                    // it.
                    _PayPalFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PayPalFlag");
                    OnpaypalflagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _PayPalFlag;
        partial void OnpaypalflagChanging(Nullable<global::System.Boolean> value);
        partial void OnpaypalflagChanged();
    
        /// <summary>
        /// There are no comments for Property OrderBalance in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> OrderBalance
        {
            get
            {
                return _OrderBalance;
            }
            set
            {
                // Numeric comparison, so 0 and 0.00 are equal and reassigning one as the other
                // runs nothing.
                if (_OrderBalance != value)
                {
                    OnorderbalanceChanging(value);
                    ReportPropertyChanging("OrderBalance");
                    // Separate from BalanceAmount; the two balance properties are never compared
                    // or synchronized here.
                    _OrderBalance = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderBalance");
                    OnorderbalanceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _OrderBalance;
        partial void OnorderbalanceChanging(Nullable<global::System.Decimal> value);
        partial void OnorderbalanceChanged();
    
        /// <summary>
        /// There are no comments for Property operationResult in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // Three-state flag; null means no result has been stored, and the factory always
                // replaces it with true or false.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    // The property name starts lowercase and the reported string "operationResult"
                    // matches it exactly; renaming the property without changing this string would
                    // report a name that no longer exists.
                    ReportPropertyChanging("operationResult");
                    // Same nullable value-type handling as the other flags: the value is returned
                    // and stored as passed.
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the last scalar; like the others it starts null on a new instance.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
        /// <summary>
        /// Partial declarations follow the property's own casing, OnoperationResultChanging, so a
        /// body has to use that exact name.
        /// </summary>
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

    
        #region NavigationProperties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetReceiptOrdersSummaryOutputOrderSummaryListToShoppingCartOrderSummaryOutput", "GetReceiptOrdersSummaryOutput")]
        [global::System.Xml.Serialization.XmlIgnore]
        [global::System.Xml.Serialization.SoapIgnore]
        public GetReceiptOrdersSummaryOutput OrderSummaryList
        {
            // Has no backing field: the related GetReceiptOrdersSummaryOutput is looked up through
            // the relationship manager on every read, using the association name and the role name
            // as strings. XmlIgnore and SoapIgnore keep this parent link out of XML output, while
            // DataMember keeps it in data contract output, where IsReference=true on the class
            // lets parent and child refer to each other without looping.
            get
            {
                // Value is null when no related object is linked or loaded, so callers have to
                // handle a null parent.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetReceiptOrdersSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetReceiptOrdersSummaryOutputOrderSummaryListToShoppingCartOrderSummaryOutput", "GetReceiptOrdersSummaryOutput").Value;
            }
            // Assigning sets Value on the same EntityReference, so it changes the relationship
            // rather than a field; assigning null clears the link.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetReceiptOrdersSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetReceiptOrdersSummaryOutputOrderSummaryListToShoppingCartOrderSummaryOutput", "GetReceiptOrdersSummaryOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<GetReceiptOrdersSummaryOutput> OrderSummaryListReference
        {
            // Exposes the EntityReference itself, so callers can use members such as Load or
            // IsLoaded on it rather than only reading the related object; Browsable(false) hides
            // it from designers.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetReceiptOrdersSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetReceiptOrdersSummaryOutputOrderSummaryListToShoppingCartOrderSummaryOutput", "GetReceiptOrdersSummaryOutput");
            }
            set
            {
                // A null assignment is ignored; a non-null reference goes to
                // InitializeRelatedReference, so deserialization, which sets this DataMember
                // property through its setter, can hand back a reference it built.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetReceiptOrdersSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetReceiptOrdersSummaryOutputOrderSummaryListToShoppingCartOrderSummaryOutput", "GetReceiptOrdersSummaryOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Xml.Serialization.XmlArray("Details")]
        [global::System.Xml.Serialization.XmlArrayItem("ShoppingCartOrderDetail", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderDetail))]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ShoppingCartOrderSummaryOutputDetailsToShoppingCartOrderDetail", "ShoppingCartOrderDetail")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderDetail> Details
        {
            // In XML output the attributes on this property write a Details element with one
            // ShoppingCartOrderDetail element per item; SOAP encoding skips it, while DataMember
            // keeps it in data contract output.
            get
            {
                // Returns the live EntityCollection from the relationship manager rather than a
                // snapshot, so adding or removing ShoppingCartOrderDetail items through it changes
                // the relationship itself.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderDetail>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputDetailsToShoppingCartOrderDetail", "ShoppingCartOrderDetail");
            }
            set
            {
                // A null value is ignored and a non-null collection goes to
                // InitializeRelatedCollection; ordinary edits to the members go through the
                // collection returned by the getter.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderDetail>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputDetailsToShoppingCartOrderDetail", "ShoppingCartOrderDetail", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArray("CouponSavings")]
        [global::System.Xml.Serialization.XmlArrayItem("CouponDetail", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.CouponDetail))]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ShoppingCartOrderSummaryOutputCouponSavingsToCouponDetail", "CouponDetail")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CouponDetail> CouponSavings
        {
            // Read as a CouponSavings element wrapping CouponDetail elements in XML; the
            // association and role strings passed to the relationship manager have to match the
            // model exactly, since they are not checked when the code is built.
            get
            {
                // Each read asks the relationship manager again; no copy of the collection is held
                // on this object.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CouponDetail>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputCouponSavingsToCouponDetail", "CouponDetail");
            }
            set
            {
                // Like the other collection setters, a null assignment is ignored instead of
                // clearing the coupons.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.CouponDetail>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputCouponSavingsToCouponDetail", "CouponDetail", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArray("ShoppingCartOrderSummaryVI")]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Xml.Serialization.XmlArrayItem("ValidationIssue", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssue))]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ShoppingCartOrderSummaryOutputShoppingCartOrderSummaryVIToValidationIssue", "ValidationIssue")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssue> ShoppingCartOrderSummaryVI
        {
            // The XML attributes name the wrapper ShoppingCartOrderSummaryVI and each entry
            // ValidationIssue; the property name and the wrapper name are the same string, so
            // renaming one without the other changes the XML shape.
            get
            {
                // The association string combines the property name and the target type, and it
                // has to match the model entry exactly for the lookup to succeed.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssue>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputShoppingCartOrderSummaryVIToValidationIssue", "ValidationIssue");
            }
            set
            {
                // Non-null input is passed to InitializeRelatedCollection; null leaves the current
                // validation issues as they are.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ValidationIssue>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputShoppingCartOrderSummaryVIToValidationIssue", "ValidationIssue", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArray("PaidRecieptDetails")]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ShoppingCartOrderSummaryOutputPaidRecieptDetailsToPaidRecieptDetail", "PaidRecieptDetail")]
        [global::System.Xml.Serialization.XmlArrayItem("PaidRecieptDetail", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.PaidRecieptDetail))]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.PaidRecieptDetail> PaidRecieptDetails
        {
            // The spelling "Reciept" runs through the XML names, the association name and the role
            // name; all of them have to stay identical to the model's spelling for the
            // relationship lookup to succeed.
            get
            {
                // Returns the live collection of PaidRecieptDetail items; changes made through it
                // act on the relationship directly.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.PaidRecieptDetail>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputPaidRecieptDetailsToPaidRecieptDetail", "PaidRecieptDetail");
            }
            set
            {
                // Null is ignored here as well, so assigning null never empties the paid receipt
                // details.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.PaidRecieptDetail>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputPaidRecieptDetailsToPaidRecieptDetail", "PaidRecieptDetail", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArrayItem("EmployerDetail", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.EmployerDetail))]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ShoppingCartOrderSummaryOutputEmployerListToEmployerDetail", "EmployerDetail")]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Xml.Serialization.XmlArray("EmployerList")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.EmployerDetail> EmployerList
        {
            // Holds EmployerDetail items separately from the EmployerMasterCustomerID,
            // EmployerSubCustomerID and EmployerCustomerName scalars; nothing in this class keeps
            // the collection and the scalars in step.
            get
            {
                // In XML the items appear as EmployerDetail elements inside an EmployerList
                // element; SOAP encoding skips the property.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.EmployerDetail>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputEmployerListToEmployerDetail", "EmployerDetail");
            }
            set
            {
                // Only a non-null collection is passed to InitializeRelatedCollection; a null
                // assignment leaves the employer entries unchanged.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.EmployerDetail>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputEmployerListToEmployerDetail", "EmployerDetail", value);
                }
            }
        }

        #endregion

    }

    #endregion
    
    #endregion


}

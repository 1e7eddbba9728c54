// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="PayOrderInput")]
    public partial class PayOrderInput: BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new PayOrderInput object.
        /// </summary>
        public static PayOrderInput CreatePayOrderInput(global::System.String InternalKey, global::System.String OrderNumber, global::System.String OrderLineNumbers, global::System.String MasterCustomerId, global::System.Int16 SubCustomerId, global::System.Decimal Amount, global::System.String ReceiptType, global::System.String CurrencyCode, global::System.String CreditCardNumber, global::System.Int16 ExpirationMonth, global::System.Int16 ExpirationYear, global::System.String Cvv2, global::System.String NameOnCard, global::System.String BillingAddressStreet, global::System.String BillingAddressCity, global::System.String BillingAddressState, global::System.String BillingAddressPostalCode, global::System.String BillingAddressCountryCode, global::System.Boolean AcceptPartialPayment, global::System.Boolean RememberCard, global::System.Boolean UseCreditCardOnFile, global::System.String BankRoutingNumber, global::System.String BankAccountNumber, global::System.String CheckNumber, global::System.String CheckType, global::System.String PersonalIDType, global::System.String DriversLicenseNumber, global::System.String DriversLicenseState, global::System.String FederalTaxId, global::System.DateTime DateOfBirth, global::System.String AddedOrModifiedBy, global::System.String BillMasterCustomerId, global::System.Int16 BillSubCustomerId, global::System.Int64 CustomerCreditCardProfileId, global::System.String OrderSessionStateKey, global::System.String EmailAddress, global::System.String PhoneNumber, global::System.String IPAddress, global::System.Boolean PaypalSelected, global::System.String PaypalToken, global::System.String PaypalPayerId, global::System.String PaypalTransactionId, global::System.String RemovedOrderLines, global::System.Boolean AddCCToOrderLine, global::System.String OBNORAComments)
        {
            // The new instance starts with every backing field null, so each assignment below runs
            // its full setter, with hooks and change notifications, unless the argument is itself
            // null.
            PayOrderInput payOrderInput = new PayOrderInput();
            // The key is assigned first. The field is still null, so a null argument compares
            // equal and skips the setter, including SetValidValue's non-null check. The object
            // then leaves the factory with a null key and no exception. A non-null string goes
            // through the full setter path.
            payOrderInput.InternalKey = InternalKey;
            payOrderInput.OrderNumber = OrderNumber;
            payOrderInput.OrderLineNumbers = OrderLineNumbers;
            payOrderInput.MasterCustomerId = MasterCustomerId;
            // The Int16 argument converts implicitly to Nullable<Int16>, so an object built here
            // always has a value in this property. For example, passing 0 stores 0 with HasValue
            // true, not null, because the starting null field compares unequal to 0.
            payOrderInput.SubCustomerId = SubCustomerId;
            // A decimal argument can't be null, so Amount always ends up with a value through the
            // factory. Passing 0m stores 0m rather than leaving the property empty.
            payOrderInput.Amount = Amount;
            payOrderInput.ReceiptType = ReceiptType;
            payOrderInput.CurrencyCode = CurrencyCode;
            payOrderInput.CreditCardNumber = CreditCardNumber;
            payOrderInput.ExpirationMonth = ExpirationMonth;
            payOrderInput.ExpirationYear = ExpirationYear;
            payOrderInput.Cvv2 = Cvv2;
            payOrderInput.NameOnCard = NameOnCard;
            payOrderInput.BillingAddressStreet = BillingAddressStreet;
            payOrderInput.BillingAddressCity = BillingAddressCity;
            payOrderInput.BillingAddressState = BillingAddressState;
            payOrderInput.BillingAddressPostalCode = BillingAddressPostalCode;
            payOrderInput.BillingAddressCountryCode = BillingAddressCountryCode;
            // Each Boolean argument lands in a three-state nullable property. Passing false stores
            // false rather than null, because the lifted comparison of the null field with false
            // is unequal. The same holds for RememberCard, UseCreditCardOnFile, PaypalSelected and
            // AddCCToOrderLine below.
            payOrderInput.AcceptPartialPayment = AcceptPartialPayment;
            payOrderInput.RememberCard = RememberCard;
            payOrderInput.UseCreditCardOnFile = UseCreditCardOnFile;
            payOrderInput.BankRoutingNumber = BankRoutingNumber;
            payOrderInput.BankAccountNumber = BankAccountNumber;
            payOrderInput.CheckNumber = CheckNumber;
            payOrderInput.CheckType = CheckType;
            payOrderInput.PersonalIDType = PersonalIDType;
            payOrderInput.DriversLicenseNumber = DriversLicenseNumber;
            payOrderInput.DriversLicenseState = DriversLicenseState;
            payOrderInput.FederalTaxId = FederalTaxId;
            // DateTime is a value type, so a caller that passes default(DateTime) stores
            // DateTime.MinValue here, not null. Only a later assignment of null through the
            // property can clear it.
            payOrderInput.DateOfBirth = DateOfBirth;
            payOrderInput.AddedOrModifiedBy = AddedOrModifiedBy;
            payOrderInput.BillMasterCustomerId = BillMasterCustomerId;
            payOrderInput.BillSubCustomerId = BillSubCustomerId;
            // The Int64 argument is widened into Nullable<Int64>, so, as with the Int16 fields, a
            // factory-built object never has null here.
            payOrderInput.CustomerCreditCardProfileId = CustomerCreditCardProfileId;
            payOrderInput.OrderSessionStateKey = OrderSessionStateKey;
            payOrderInput.EmailAddress = EmailAddress;
            payOrderInput.PhoneNumber = PhoneNumber;
            payOrderInput.IPAddress = IPAddress;
            payOrderInput.PaypalSelected = PaypalSelected;
            payOrderInput.PaypalToken = PaypalToken;
            payOrderInput.PaypalPayerId = PaypalPayerId;
            payOrderInput.PaypalTransactionId = PaypalTransactionId;
            payOrderInput.RemovedOrderLines = RemovedOrderLines;
            payOrderInput.AddCCToOrderLine = AddCCToOrderLine;
            payOrderInput.OBNORAComments = OBNORAComments;
            // Only the scalar properties are filled. ApplyPaymentToOrderLines is left to its
            // relationship manager, and this method adds the object to no context.
            return payOrderInput;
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
            // Returns the backing field directly. It is null on a new instance until the factory
            // or the setter stores a key.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents, so assigning an equal string, even a
                // different instance, or null over null, returns at once with no hooks or
                // notifications.
                if (_InternalKey != value)
                {
                    // The changing hook runs first and receives the proposed value while the field
                    // still holds the old one. It does nothing unless another part of this partial
                    // class implements it. An implementation that throws stops the assignment
                    // before any notification.
                    OnInternalKeyChanging(value);
                    // The name passed must match the property name exactly, because listeners of
                    // the base's change reporting identify the property by this string. This call
                    // must come before the field is written.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes StructuralObject.SetValidValue throw a
                    // ConstraintException for null. The throw happens after the changing
                    // notification but before the write, so the old key stays and the changed
                    // notification and hook are not reached.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // The changed notification follows the write, so anything reacting to it reads
                    // the new key through the getter.
                    ReportPropertyChanged("InternalKey");
                    // The changed hook runs last and takes no argument. An implementation sees the
                    // new value by reading InternalKey.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Holds the key value. EntityKeyProperty=true on the property marks it as the entity key
        /// in the model.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Partial hook for the proposed key. An implementation can validate or reject a value
        /// before any notification goes out.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        /// <summary>
        /// Partial hook that runs after the key has been stored and reported.
        /// </summary>
        partial void OnInternalKeyChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String OrderNumber
        {
            // Plain read of the backing field, null until set.
            get
            {
                return _OrderNumber;
            }
            set
            {
                // Ordinal content comparison: "A1" over "A1" is skipped, and "a1" over "A1" counts
                // as a change.
                if (_OrderNumber != value)
                {
                    // Changing hook with the incoming order number, called before any
                    // notification.
                    OnOrderNumberChanging(value);
                    ReportPropertyChanging("OrderNumber");
                    // With true, SetValidValue accepts null and returns the string unchanged, so
                    // clearing the order number is allowed.
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                    OnOrderNumberChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for OrderNumber. It may hold null.
        /// </summary>
        private global::System.String _OrderNumber;
        partial void OnOrderNumberChanging(global::System.String value);
        partial void OnOrderNumberChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String OrderLineNumbers
        {
            // Returns the stored string exactly as assigned. No splitting or parsing happens in
            // this class.
            get
            {
                return _OrderLineNumbers;
            }
            set
            {
                // The whole string is compared as one value, so any difference in content or order
                // counts as a change and raises notifications.
                if (_OrderLineNumbers != value)
                {
                    OnOrderLineNumbersChanging(value);
                    ReportPropertyChanging("OrderLineNumbers");
                    // Null is allowed. The value is stored verbatim without trimming.
                    _OrderLineNumbers = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderLineNumbers");
                    OnOrderLineNumbersChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for OrderLineNumbers, held as a single string.
        /// </summary>
        private global::System.String _OrderLineNumbers;
        partial void OnOrderLineNumbersChanging(global::System.String value);
        partial void OnOrderLineNumbersChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String MasterCustomerId
        {
            // Returns the stored customer id string, possibly null.
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // Content comparison of the id strings. Reassigning the same id raises nothing.
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    // The nullable-string form of SetValidValue stores the id as given, null
                    // included.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for MasterCustomerId.
        /// </summary>
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int16> SubCustomerId
        {
            // Returns Nullable<Int16>. Callers check HasValue before reading Value, or read it
            // through GetValueOrDefault.
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Lifted inequality on Nullable<Int16>: null over null and 5 over 5 are skipped,
                // while 5 over null or null over 5 run the setter.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // The nullable overload of SetValidValue takes no nullability flag and returns
                    // the value as given.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for SubCustomerId. It starts null on a new instance.
        /// </summary>
        private Nullable<global::System.Int16> _SubCustomerId;
        partial void OnSubCustomerIdChanging(Nullable<global::System.Int16> value);
        partial void OnSubCustomerIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Decimal> Amount
        {
            // Returns Nullable<Decimal>. It is null on a new instance until assigned.
            get
            {
                return _Amount;
            }
            set
            {
                // Decimal equality ignores scale, so assigning 1.00m over a stored 1.0m is skipped
                // and the field keeps 1.0m. A value that differs numerically, such as 1.01m, runs
                // the setter.
                if (_Amount != value)
                {
                    OnAmountChanging(value);
                    ReportPropertyChanging("Amount");
                    // Stored without rounding or sign checks. A negative amount is kept as given
                    // unless an OnAmountChanging implementation throws.
                    _Amount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Amount");
                    OnAmountChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for Amount.
        /// </summary>
        private Nullable<global::System.Decimal> _Amount;
        partial void OnAmountChanging(Nullable<global::System.Decimal> value);
        partial void OnAmountChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
        [DataMember()]
        public global::System.String ReceiptType
        {
            // Returns the stored receipt type, possibly null.
            get
            {
                return _ReceiptType;
            }
            set
            {
                // Content comparison of the strings. An unchanged value triggers no notifications.
                if (_ReceiptType != value)
                {
                    OnReceiptTypeChanging(value);
                    ReportPropertyChanging("ReceiptType");
                    // The setter passes true, so SetValidValue lets null through here and the
                    // receipt type can be cleared.
                    _ReceiptType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReceiptType");
                    OnReceiptTypeChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for ReceiptType.
        /// </summary>
        private global::System.String _ReceiptType;
        partial void OnReceiptTypeChanging(global::System.String value);
        partial void OnReceiptTypeChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CurrencyCode
        {
            // Plain read of the stored currency code.
            get
            {
                return _CurrencyCode;
            }
            set
            {
                // No case folding: "usd" over "USD" compares unequal and is stored as given with
                // full notifications.
                if (_CurrencyCode != value)
                {
                    OnCurrencyCodeChanging(value);
                    ReportPropertyChanging("CurrencyCode");
                    // Null is accepted, and the code is kept verbatim with no length or format
                    // check.
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                    OnCurrencyCodeChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for CurrencyCode.
        /// </summary>
        private global::System.String _CurrencyCode;
        partial void OnCurrencyCodeChanging(global::System.String value);
        partial void OnCurrencyCodeChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CreditCardNumber
        {
            // Returns the stored card number string as assigned.
            get
            {
                return _CreditCardNumber;
            }
            set
            {
                // Equal strings skip the setter, so reassigning the same number fires no hooks.
                if (_CreditCardNumber != value)
                {
                    OnCreditCardNumberChanging(value);
                    ReportPropertyChanging("CreditCardNumber");
                    // Kept as a string with null allowed. No digit, spacing or length check
                    // happens in this setter.
                    _CreditCardNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CreditCardNumber");
                    OnCreditCardNumberChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for CreditCardNumber.
        /// </summary>
        private global::System.String _CreditCardNumber;
        partial void OnCreditCardNumberChanging(global::System.String value);
        partial void OnCreditCardNumberChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int16> ExpirationMonth
        {
            // Returns Nullable<Int16>, null until assigned.
            get
            {
                return _ExpirationMonth;
            }
            set
            {
                // Lifted comparison, as with the other Int16 fields: 3 over 3 is skipped and null
                // over 3 is a change.
                if (_ExpirationMonth != value)
                {
                    OnExpirationMonthChanging(value);
                    ReportPropertyChanging("ExpirationMonth");
                    // No range check happens here. Any Int16, such as 13 or -1, is stored unless
                    // an OnExpirationMonthChanging implementation throws.
                    _ExpirationMonth = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExpirationMonth");
                    OnExpirationMonthChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for ExpirationMonth.
        /// </summary>
        private Nullable<global::System.Int16> _ExpirationMonth;
        partial void OnExpirationMonthChanging(Nullable<global::System.Int16> value);
        partial void OnExpirationMonthChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int16> ExpirationYear
        {
            // Returns Nullable<Int16> exactly as stored.
            get
            {
                return _ExpirationYear;
            }
            set
            {
                // Null over null and equal years are skipped. Any other pair runs the full setter.
                if (_ExpirationYear != value)
                {
                    OnExpirationYearChanging(value);
                    ReportPropertyChanging("ExpirationYear");
                    // Stored as given: a two-digit and a four-digit year are both accepted and are
                    // not normalized.
                    _ExpirationYear = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExpirationYear");
                    OnExpirationYearChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for ExpirationYear.
        /// </summary>
        private Nullable<global::System.Int16> _ExpirationYear;
        partial void OnExpirationYearChanging(Nullable<global::System.Int16> value);
        partial void OnExpirationYearChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String Cvv2
        {
            // Returns the stored string, null until set.
            get
            {
                return _Cvv2;
            }
            set
            {
                // Because the value is a string, "012" and "12" compare unequal and each keeps its
                // exact characters.
                if (_Cvv2 != value)
                {
                    OnCvv2Changing(value);
                    ReportPropertyChanging("Cvv2");
                    // Null is allowed, and there is no length check.
                    _Cvv2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Cvv2");
                    OnCvv2Changed();
                }
            }
        }
        /// <summary>
        /// Backing field for Cvv2.
        /// </summary>
        private global::System.String _Cvv2;
        partial void OnCvv2Changing(global::System.String value);
        partial void OnCvv2Changed();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String NameOnCard
        {
            // Plain read of the name string.
            get
            {
                return _NameOnCard;
            }
            set
            {
                // The comparison is case-sensitive, so a change in letter case alone counts as a
                // change.
                if (_NameOnCard != value)
                {
                    OnNameOnCardChanging(value);
                    ReportPropertyChanging("NameOnCard");
                    // Null accepted, stored verbatim.
                    _NameOnCard = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NameOnCard");
                    OnNameOnCardChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for NameOnCard.
        /// </summary>
        private global::System.String _NameOnCard;
        partial void OnNameOnCardChanging(global::System.String value);
        partial void OnNameOnCardChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String BillingAddressStreet
        {
            // Returns the street line as assigned.
            get
            {
                return _BillingAddressStreet;
            }
            set
            {
                // Skipped when the new string equals the stored one.
                if (_BillingAddressStreet != value)
                {
                    OnBillingAddressStreetChanging(value);
                    ReportPropertyChanging("BillingAddressStreet");
                    // Stored verbatim. Null is accepted.
                    _BillingAddressStreet = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressStreet");
                    OnBillingAddressStreetChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for BillingAddressStreet.
        /// </summary>
        private global::System.String _BillingAddressStreet;
        partial void OnBillingAddressStreetChanging(global::System.String value);
        partial void OnBillingAddressStreetChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String BillingAddressCity
        {
            get
            {
                return _BillingAddressCity;
            }
            set
            {
                // Content comparison. Trailing spaces make strings unequal, because no trimming
                // happens anywhere in this setter.
                if (_BillingAddressCity != value)
                {
                    OnBillingAddressCityChanging(value);
                    ReportPropertyChanging("BillingAddressCity");
                    // Null is allowed for the city.
                    _BillingAddressCity = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressCity");
                    OnBillingAddressCityChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for BillingAddressCity.
        /// </summary>
        private global::System.String _BillingAddressCity;
        partial void OnBillingAddressCityChanging(global::System.String value);
        partial void OnBillingAddressCityChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String BillingAddressState
        {
            get
            {
                return _BillingAddressState;
            }
            set
            {
                // Case-sensitive comparison of the state strings.
                if (_BillingAddressState != value)
                {
                    OnBillingAddressStateChanging(value);
                    ReportPropertyChanging("BillingAddressState");
                    // Stored as given, null included.
                    _BillingAddressState = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressState");
                    OnBillingAddressStateChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for BillingAddressState.
        /// </summary>
        private global::System.String _BillingAddressState;
        partial void OnBillingAddressStateChanging(global::System.String value);
        partial void OnBillingAddressStateChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String BillingAddressPostalCode
        {
            get
            {
                return _BillingAddressPostalCode;
            }
            set
            {
                // A postal code kept as a string keeps leading zeros and letters exactly as
                // assigned.
                if (_BillingAddressPostalCode != value)
                {
                    OnBillingAddressPostalCodeChanging(value);
                    ReportPropertyChanging("BillingAddressPostalCode");
                    // Null is accepted, and there is no format check.
                    _BillingAddressPostalCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressPostalCode");
                    OnBillingAddressPostalCodeChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for BillingAddressPostalCode.
        /// </summary>
        private global::System.String _BillingAddressPostalCode;
        partial void OnBillingAddressPostalCodeChanging(global::System.String value);
        partial void OnBillingAddressPostalCodeChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String BillingAddressCountryCode
        {
            get
            {
                return _BillingAddressCountryCode;
            }
            set
            {
                // Content comparison. An equal code raises no notifications.
                if (_BillingAddressCountryCode != value)
                {
                    OnBillingAddressCountryCodeChanging(value);
                    ReportPropertyChanging("BillingAddressCountryCode");
                    // Null is allowed, and the value is not case-normalized.
                    _BillingAddressCountryCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressCountryCode");
                    OnBillingAddressCountryCodeChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for BillingAddressCountryCode.
        /// </summary>
        private global::System.String _BillingAddressCountryCode;
        partial void OnBillingAddressCountryCodeChanging(global::System.String value);
        partial void OnBillingAddressCountryCodeChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> AcceptPartialPayment
        {
            // Returns Nullable<Boolean> with three states: null, false and true.
            get
            {
                return _AcceptPartialPayment;
            }
            set
            {
                // Lifted comparison: false over null counts as a change and is stored, while false
                // over false is skipped.
                if (_AcceptPartialPayment != value)
                {
                    OnAcceptPartialPaymentChanging(value);
                    ReportPropertyChanging("AcceptPartialPayment");
                    // The nullable overload stores the flag as given.
                    _AcceptPartialPayment = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AcceptPartialPayment");
                    OnAcceptPartialPaymentChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for AcceptPartialPayment. It is null on a new instance.
        /// </summary>
        private Nullable<global::System.Boolean> _AcceptPartialPayment;
        partial void OnAcceptPartialPaymentChanging(Nullable<global::System.Boolean> value);
        partial void OnAcceptPartialPaymentChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> RememberCard
        {
            // Returns the three-state flag, null until assigned.
            get
            {
                return _RememberCard;
            }
            set
            {
                // Null over true or true over null both run the setter. Only equal states are
                // skipped.
                if (_RememberCard != value)
                {
                    OnRememberCardChanging(value);
                    ReportPropertyChanging("RememberCard");
                    // Stored without any check.
                    _RememberCard = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RememberCard");
                    OnRememberCardChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for RememberCard.
        /// </summary>
        private Nullable<global::System.Boolean> _RememberCard;
        partial void OnRememberCardChanging(Nullable<global::System.Boolean> value);
        partial void OnRememberCardChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> UseCreditCardOnFile
        {
            // Returns the three-state flag.
            get
            {
                return _UseCreditCardOnFile;
            }
            set
            {
                // Equal states skip hooks and notifications.
                if (_UseCreditCardOnFile != value)
                {
                    OnUseCreditCardOnFileChanging(value);
                    ReportPropertyChanging("UseCreditCardOnFile");
                    // Stored as given. This setter reads no other property.
                    _UseCreditCardOnFile = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UseCreditCardOnFile");
                    OnUseCreditCardOnFileChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for UseCreditCardOnFile.
        /// </summary>
        private Nullable<global::System.Boolean> _UseCreditCardOnFile;
        partial void OnUseCreditCardOnFileChanging(Nullable<global::System.Boolean> value);
        partial void OnUseCreditCardOnFileChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String BankRoutingNumber
        {
            // Plain read of the routing number string.
            get
            {
                return _BankRoutingNumber;
            }
            set
            {
                // The content comparison is case-sensitive and does no trimming.
                if (_BankRoutingNumber != value)
                {
                    OnBankRoutingNumberChanging(value);
                    ReportPropertyChanging("BankRoutingNumber");
                    // Null is allowed, and no length or digit check happens here.
                    _BankRoutingNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BankRoutingNumber");
                    OnBankRoutingNumberChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for BankRoutingNumber.
        /// </summary>
        private global::System.String _BankRoutingNumber;
        partial void OnBankRoutingNumberChanging(global::System.String value);
        partial void OnBankRoutingNumberChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String BankAccountNumber
        {
            get
            {
                return _BankAccountNumber;
            }
            set
            {
                // Equal strings skip the setter.
                if (_BankAccountNumber != value)
                {
                    OnBankAccountNumberChanging(value);
                    ReportPropertyChanging("BankAccountNumber");
                    // Stored verbatim, null accepted.
                    _BankAccountNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BankAccountNumber");
                    OnBankAccountNumberChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for BankAccountNumber.
        /// </summary>
        private global::System.String _BankAccountNumber;
        partial void OnBankAccountNumberChanging(global::System.String value);
        partial void OnBankAccountNumberChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CheckNumber
        {
            get
            {
                return _CheckNumber;
            }
            set
            {
                // Kept as a string, so "0012" and "12" count as different values.
                if (_CheckNumber != value)
                {
                    OnCheckNumberChanging(value);
                    ReportPropertyChanging("CheckNumber");
                    // Null accepted, stored as given.
                    _CheckNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CheckNumber");
                    OnCheckNumberChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for CheckNumber.
        /// </summary>
        private global::System.String _CheckNumber;
        partial void OnCheckNumberChanging(global::System.String value);
        partial void OnCheckNumberChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CheckType
        {
            get
            {
                return _CheckType;
            }
            set
            {
                // Case-sensitive comparison of the type strings.
                if (_CheckType != value)
                {
                    OnCheckTypeChanging(value);
                    ReportPropertyChanging("CheckType");
                    // No list of allowed values is applied here. Any string or null is stored.
                    _CheckType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CheckType");
                    OnCheckTypeChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for CheckType.
        /// </summary>
        private global::System.String _CheckType;
        partial void OnCheckTypeChanging(global::System.String value);
        partial void OnCheckTypeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String PersonalIDType
        {
            get
            {
                return _PersonalIDType;
            }
            set
            {
                // Equal strings skip notifications.
                if (_PersonalIDType != value)
                {
                    OnPersonalIDTypeChanging(value);
                    ReportPropertyChanging("PersonalIDType");
                    // Stored verbatim, with null allowed.
                    _PersonalIDType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PersonalIDType");
                    OnPersonalIDTypeChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for PersonalIDType.
        /// </summary>
        private global::System.String _PersonalIDType;
        partial void OnPersonalIDTypeChanging(global::System.String value);
        partial void OnPersonalIDTypeChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String DriversLicenseNumber
        {
            get
            {
                return _DriversLicenseNumber;
            }
            set
            {
                // Content comparison. Reassigning the same number raises nothing.
                if (_DriversLicenseNumber != value)
                {
                    OnDriversLicenseNumberChanging(value);
                    ReportPropertyChanging("DriversLicenseNumber");
                    // Null accepted, and there is no format check.
                    _DriversLicenseNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DriversLicenseNumber");
                    OnDriversLicenseNumberChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for DriversLicenseNumber.
        /// </summary>
        private global::System.String _DriversLicenseNumber;
        partial void OnDriversLicenseNumberChanging(global::System.String value);
        partial void OnDriversLicenseNumberChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String DriversLicenseState
        {
            get
            {
                return _DriversLicenseState;
            }
            set
            {
                // Case-sensitive comparison.
                if (_DriversLicenseState != value)
                {
                    OnDriversLicenseStateChanging(value);
                    ReportPropertyChanging("DriversLicenseState");
                    // Stored as given, null allowed.
                    _DriversLicenseState = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DriversLicenseState");
                    OnDriversLicenseStateChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for DriversLicenseState.
        /// </summary>
        private global::System.String _DriversLicenseState;
        partial void OnDriversLicenseStateChanging(global::System.String value);
        partial void OnDriversLicenseStateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String FederalTaxId
        {
            get
            {
                return _FederalTaxId;
            }
            set
            {
                // Strings with and without separators compare unequal and are stored exactly as
                // assigned.
                if (_FederalTaxId != value)
                {
                    OnFederalTaxIdChanging(value);
                    ReportPropertyChanging("FederalTaxId");
                    // Null is accepted.
                    _FederalTaxId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FederalTaxId");
                    OnFederalTaxIdChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for FederalTaxId.
        /// </summary>
        private global::System.String _FederalTaxId;
        partial void OnFederalTaxIdChanging(global::System.String value);
        partial void OnFederalTaxIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> DateOfBirth
        {
            // Returns Nullable<DateTime>, null until set.
            get
            {
                return _DateOfBirth;
            }
            set
            {
                // DateTime equality compares ticks only and ignores Kind. A Utc value and a Local
                // value with the same ticks count as equal, so the second assignment is skipped
                // and the first Kind is kept.
                if (_DateOfBirth != value)
                {
                    OnDateOfBirthChanging(value);
                    ReportPropertyChanging("DateOfBirth");
                    // Stored without range or time-of-day trimming. A value with a time part keeps
                    // it.
                    _DateOfBirth = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DateOfBirth");
                    OnDateOfBirthChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for DateOfBirth.
        /// </summary>
        private Nullable<global::System.DateTime> _DateOfBirth;
        partial void OnDateOfBirthChanging(Nullable<global::System.DateTime> value);
        partial void OnDateOfBirthChanged();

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
                // Equal strings skip the setter.
                if (_AddedOrModifiedBy != value)
                {
                    OnAddedOrModifiedByChanging(value);
                    ReportPropertyChanging("AddedOrModifiedBy");
                    // Null is allowed. The value is stored as assigned and is not filled in
                    // automatically.
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                    OnAddedOrModifiedByChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for AddedOrModifiedBy.
        /// </summary>
        private global::System.String _AddedOrModifiedBy;
        partial void OnAddedOrModifiedByChanging(global::System.String value);
        partial void OnAddedOrModifiedByChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String BillMasterCustomerId
        {
            get
            {
                return _BillMasterCustomerId;
            }
            set
            {
                // Content comparison of the bill-to id strings.
                if (_BillMasterCustomerId != value)
                {
                    OnBillMasterCustomerIdChanging(value);
                    ReportPropertyChanging("BillMasterCustomerId");
                    // Null accepted. There is no link to MasterCustomerId, and each is set on its
                    // own.
                    _BillMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillMasterCustomerId");
                    OnBillMasterCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for BillMasterCustomerId.
        /// </summary>
        private global::System.String _BillMasterCustomerId;
        partial void OnBillMasterCustomerIdChanging(global::System.String value);
        partial void OnBillMasterCustomerIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int16> BillSubCustomerId
        {
            get
            {
                return _BillSubCustomerId;
            }
            set
            {
                // Lifted Int16 comparison: null over null is skipped, and 0 over null is a change.
                if (_BillSubCustomerId != value)
                {
                    OnBillSubCustomerIdChanging(value);
                    ReportPropertyChanging("BillSubCustomerId");
                    // Stored as given by the nullable overload.
                    _BillSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillSubCustomerId");
                    OnBillSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for BillSubCustomerId.
        /// </summary>
        private Nullable<global::System.Int16> _BillSubCustomerId;
        partial void OnBillSubCustomerIdChanging(Nullable<global::System.Int16> value);
        partial void OnBillSubCustomerIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> CustomerCreditCardProfileId
        {
            get
            {
                return _CustomerCreditCardProfileId;
            }
            set
            {
                // Lifted Int64 comparison. Equal ids skip hooks and notifications.
                if (_CustomerCreditCardProfileId != value)
                {
                    OnCustomerCreditCardProfileIdChanging(value);
                    ReportPropertyChanging("CustomerCreditCardProfileId");
                    // No range check: zero and negative ids are stored as assigned.
                    _CustomerCreditCardProfileId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerCreditCardProfileId");
                    OnCustomerCreditCardProfileIdChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for CustomerCreditCardProfileId.
        /// </summary>
        private Nullable<global::System.Int64> _CustomerCreditCardProfileId;
        partial void OnCustomerCreditCardProfileIdChanging(Nullable<global::System.Int64> value);
        partial void OnCustomerCreditCardProfileIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String OrderSessionStateKey
        {
            get
            {
                return _OrderSessionStateKey;
            }
            set
            {
                // Content comparison of the key strings.
                if (_OrderSessionStateKey != value)
                {
                    OnOrderSessionStateKeyChanging(value);
                    ReportPropertyChanging("OrderSessionStateKey");
                    // Null accepted, stored verbatim.
                    _OrderSessionStateKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderSessionStateKey");
                    OnOrderSessionStateKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for OrderSessionStateKey.
        /// </summary>
        private global::System.String _OrderSessionStateKey;
        partial void OnOrderSessionStateKeyChanging(global::System.String value);
        partial void OnOrderSessionStateKeyChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String EmailAddress
        {
            get
            {
                return _EmailAddress;
            }
            set
            {
                // The comparison is case-sensitive, so a change in letter case alone raises
                // notifications.
                if (_EmailAddress != value)
                {
                    OnEmailAddressChanging(value);
                    ReportPropertyChanging("EmailAddress");
                    // No format check here. Any string or null is stored.
                    _EmailAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmailAddress");
                    OnEmailAddressChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for EmailAddress.
        /// </summary>
        private global::System.String _EmailAddress;
        partial void OnEmailAddressChanging(global::System.String value);
        partial void OnEmailAddressChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String PhoneNumber
        {
            get
            {
                return _PhoneNumber;
            }
            set
            {
                // Equal strings skip the setter.
                if (_PhoneNumber != value)
                {
                    OnPhoneNumberChanging(value);
                    ReportPropertyChanging("PhoneNumber");
                    // Stored verbatim, null allowed.
                    _PhoneNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneNumber");
                    OnPhoneNumberChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for PhoneNumber.
        /// </summary>
        private global::System.String _PhoneNumber;
        partial void OnPhoneNumberChanging(global::System.String value);
        partial void OnPhoneNumberChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String IPAddress
        {
            get
            {
                return _IPAddress;
            }
            set
            {
                // Compared as plain text, so differently written forms of one address count as
                // different.
                if (_IPAddress != value)
                {
                    OnIPAddressChanging(value);
                    ReportPropertyChanging("IPAddress");
                    // Stored as given, with no parsing.
                    _IPAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("IPAddress");
                    OnIPAddressChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for IPAddress.
        /// </summary>
        private global::System.String _IPAddress;
        partial void OnIPAddressChanging(global::System.String value);
        partial void OnIPAddressChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> PaypalSelected
        {
            get
            {
                return _PaypalSelected;
            }
            set
            {
                // Three-state comparison, as with the other Boolean flags.
                if (_PaypalSelected != value)
                {
                    OnPaypalSelectedChanging(value);
                    ReportPropertyChanging("PaypalSelected");
                    // Stored as given. Setting it doesn't touch the Paypal string fields.
                    _PaypalSelected = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PaypalSelected");
                    OnPaypalSelectedChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for PaypalSelected.
        /// </summary>
        private Nullable<global::System.Boolean> _PaypalSelected;
        partial void OnPaypalSelectedChanging(Nullable<global::System.Boolean> value);
        partial void OnPaypalSelectedChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String PaypalToken
        {
            get
            {
                return _PaypalToken;
            }
            set
            {
                // Equal strings skip notifications.
                if (_PaypalToken != value)
                {
                    OnPaypalTokenChanging(value);
                    ReportPropertyChanging("PaypalToken");
                    // Null accepted, stored verbatim.
                    _PaypalToken = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PaypalToken");
                    OnPaypalTokenChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for PaypalToken.
        /// </summary>
        private global::System.String _PaypalToken;
        partial void OnPaypalTokenChanging(global::System.String value);
        partial void OnPaypalTokenChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String PaypalPayerId
        {
            get
            {
                return _PaypalPayerId;
            }
            set
            {
                // Content comparison of the id strings.
                if (_PaypalPayerId != value)
                {
                    OnPaypalPayerIdChanging(value);
                    ReportPropertyChanging("PaypalPayerId");
                    // Stored as given, null allowed.
                    _PaypalPayerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PaypalPayerId");
                    OnPaypalPayerIdChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for PaypalPayerId.
        /// </summary>
        private global::System.String _PaypalPayerId;
        partial void OnPaypalPayerIdChanging(global::System.String value);
        partial void OnPaypalPayerIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String PaypalTransactionId
        {
            get
            {
                return _PaypalTransactionId;
            }
            set
            {
                // Equal ids skip the setter.
                if (_PaypalTransactionId != value)
                {
                    OnPaypalTransactionIdChanging(value);
                    ReportPropertyChanging("PaypalTransactionId");
                    // Null accepted, and there is no format check.
                    _PaypalTransactionId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PaypalTransactionId");
                    OnPaypalTransactionIdChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for PaypalTransactionId.
        /// </summary>
        private global::System.String _PaypalTransactionId;
        partial void OnPaypalTransactionIdChanging(global::System.String value);
        partial void OnPaypalTransactionIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String RemovedOrderLines
        {
            get
            {
                return _RemovedOrderLines;
            }
            set
            {
                // Compared as one whole string. This class doesn't parse it into separate lines.
                if (_RemovedOrderLines != value)
                {
                    OnRemovedOrderLinesChanging(value);
                    ReportPropertyChanging("RemovedOrderLines");
                    // Stored verbatim, null allowed.
                    _RemovedOrderLines = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RemovedOrderLines");
                    OnRemovedOrderLinesChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for RemovedOrderLines.
        /// </summary>
        private global::System.String _RemovedOrderLines;
        partial void OnRemovedOrderLinesChanging(global::System.String value);
        partial void OnRemovedOrderLinesChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> AddCCToOrderLine
        {
            get
            {
                return _AddCCToOrderLine;
            }
            set
            {
                // Lifted Boolean comparison: false over null is a change.
                if (_AddCCToOrderLine != value)
                {
                    OnAddCCToOrderLineChanging(value);
                    ReportPropertyChanging("AddCCToOrderLine");
                    // Stored as given. Setting it doesn't change ApplyPaymentToOrderLines.
                    _AddCCToOrderLine = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddCCToOrderLine");
                    OnAddCCToOrderLineChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for AddCCToOrderLine.
        /// </summary>
        private Nullable<global::System.Boolean> _AddCCToOrderLine;
        partial void OnAddCCToOrderLineChanging(Nullable<global::System.Boolean> value);
        partial void OnAddCCToOrderLineChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String OBNORAComments
        {
            get
            {
                return _OBNORAComments;
            }
            set
            {
                // Case-sensitive comparison of the comment text.
                if (_OBNORAComments != value)
                {
                    OnOBNORACommentsChanging(value);
                    ReportPropertyChanging("OBNORAComments");
                    // Null accepted. The text is stored with no length limit applied here.
                    _OBNORAComments = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OBNORAComments");
                    OnOBNORACommentsChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for OBNORAComments.
        /// </summary>
        private global::System.String _OBNORAComments;
        partial void OnOBNORACommentsChanging(global::System.String value);
        partial void OnOBNORACommentsChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray(ElementName="ApplyPaymentToOrderLines")]
        [XmlArrayItem(Type=typeof(OrderLine), ElementName="OrderLine")]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "PayOrderInputApplyPaymentToOrderLinesToOrderLine", "OrderLine")]
        [DataMember()]
        [SoapIgnore]        
        public EntityCollection<OrderLine> ApplyPaymentToOrderLines
        {
            // No field backs this property. Each read asks the relationship manager, so the
            // collection reflects whatever that manager currently tracks.
            get
            {
                // The relationship name and the "OrderLine" role must match the navigation
                // attribute above and the model's relationship definition. A mismatch makes the
                // lookup fail at run time rather than at build time.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<OrderLine>("Milerel.DataServices.EF.Model.Base.DataModel.PayOrderInputApplyPaymentToOrderLinesToOrderLine", "OrderLine");
            }
            // The setter exists so serializers can hand in a collection, for example under the
            // XmlArray element named by the attributes above.
            set
            {
                // Null assignments are ignored and leave the current collection in place. A
                // non-null collection is passed to InitializeRelatedCollection, which binds it to
                // this entity under the same relationship name and role as the getter.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<OrderLine>("Milerel.DataServices.EF.Model.Base.DataModel.PayOrderInputApplyPaymentToOrderLinesToOrderLine", "OrderLine", value);
                }
            }
        }

        #endregion

    }
}

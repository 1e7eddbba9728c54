// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="SaveShoppingCartOrderInput")]

    [Serializable()]
    [System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class SaveShoppingCartOrderInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Factory that fills every mapped scalar in one call. The parameters for the optional
        /// columns are non-nullable types (Boolean, Int16, Int64, DateTime), so an object built
        /// here never has null in those properties: an unused flag comes out false, an unused
        /// number 0, and DateOfBirth gets whatever DateTime is passed, even default(DateTime).
        /// Callers that need "not supplied" must set the property to null after creating the
        /// object. String arguments are stored as given, apart from InternalKey, which must not be
        /// null (see its setter).
        /// </summary>
        public static SaveShoppingCartOrderInput CreateSaveShoppingCartOrderInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderSessionStateKey, global::System.Boolean BillPrimaryEmployer, global::System.Boolean UseCreditCardOnFile, global::System.String PayorMasterCustomerId, global::System.Int16 PayorSubCustomerId, global::System.String PayorName, global::System.String ReceiptType, global::System.String CurrencyCode, global::System.String CreditCardNumber, global::System.Int16 ExpirationMonth, global::System.Int16 ExpirationYear, global::System.String Cvv2, global::System.String BillingAddressStreet, global::System.String BillingAddressCity, global::System.String BillingAddressState, global::System.String BillingAddressPostalCode, global::System.String BillingAddressCountryCode, global::System.Boolean RememberCard, global::System.String BankRoutingNumber, global::System.String BankAccountNumber, global::System.String CheckNumber, global::System.String CheckType, global::System.String PersonalIDType, global::System.String DriversLicenseNumber, global::System.String DriversLicenseState, global::System.String FederalTaxId, global::System.DateTime DateOfBirth, global::System.String BillMeLaterOrderLineNumbers, global::System.String PurchaseOrderNumber, global::System.String AddedOrModifiedBy, global::System.Int64 CustomerCreditCardProfileId, global::System.String EmailAddress, global::System.String PhoneNumber, global::System.String IPAddress, global::System.String EmployerMasterCustomerID, global::System.Int16 EmployerSubCustomerID, global::System.Boolean PaypalSelected, global::System.String PaypalToken, global::System.String PaypalPayerId, global::System.String PaypalTransactionId, global::System.Boolean SaveCreditCardWithOrder)
        {
            // Assignments go through the public setters, not the backing fields, so each value
            // passes the same null checks and change notifications as a later edit would. A null
            // InternalKey therefore throws here, before the object is returned.
            SaveShoppingCartOrderInput saveShoppingCartOrderInput = new SaveShoppingCartOrderInput();
            // InternalKey is assigned before every other property. A null key therefore throws
            // before any other setter or hook has run, and the caller never receives the
            // half-filled object.
            saveShoppingCartOrderInput.InternalKey = InternalKey;
            // A new instance starts with every backing field null. A null string argument equals
            // that field, so the setter skips both hooks and both notifications. Any non-null
            // string differs from null and raises the full changing/changed sequence.
            saveShoppingCartOrderInput.NavigationKey = NavigationKey;
            // Many neighbouring parameters share the type String. Swapping two positional
            // arguments, such as NavigationKey and OrderSessionStateKey, still compiles and
            // quietly stores each value in the other's property.
            saveShoppingCartOrderInput.OrderSessionStateKey = OrderSessionStateKey;
            // The Boolean converts implicitly to Nullable<Boolean>. The field starts null, and
            // false differs from null, so this setter runs its hooks for false as well as for
            // true.
            saveShoppingCartOrderInput.BillPrimaryEmployer = BillPrimaryEmployer;
            saveShoppingCartOrderInput.UseCreditCardOnFile = UseCreditCardOnFile;
            saveShoppingCartOrderInput.PayorMasterCustomerId = PayorMasterCustomerId;
            // Int16 converts to Nullable<Int16> here. A 0 from the caller is stored as 0, and a
            // later assignment of null counts as a change because the lifted comparison treats
            // null and 0 as unequal.
            saveShoppingCartOrderInput.PayorSubCustomerId = PayorSubCustomerId;
            saveShoppingCartOrderInput.PayorName = PayorName;
            saveShoppingCartOrderInput.ReceiptType = ReceiptType;
            saveShoppingCartOrderInput.CurrencyCode = CurrencyCode;
            // The string is stored by reference exactly as passed. Neither this method nor the
            // setter trims it or strips separators, so embedded spaces or dashes reach the
            // property unchanged.
            saveShoppingCartOrderInput.CreditCardNumber = CreditCardNumber;
            // ExpirationMonth is assigned before ExpirationYear. A Changed hook for the month that
            // reads ExpirationYear still sees null on a new object at that point.
            saveShoppingCartOrderInput.ExpirationMonth = ExpirationMonth;
            saveShoppingCartOrderInput.ExpirationYear = ExpirationYear;
            saveShoppingCartOrderInput.Cvv2 = Cvv2;
            saveShoppingCartOrderInput.BillingAddressStreet = BillingAddressStreet;
            saveShoppingCartOrderInput.BillingAddressCity = BillingAddressCity;
            saveShoppingCartOrderInput.BillingAddressState = BillingAddressState;
            saveShoppingCartOrderInput.BillingAddressPostalCode = BillingAddressPostalCode;
            saveShoppingCartOrderInput.BillingAddressCountryCode = BillingAddressCountryCode;
            // Each Boolean flag is assigned through its own setter, so setting the four flags in
            // this method raises four separate changing/changed pairs rather than one combined
            // notification.
            saveShoppingCartOrderInput.RememberCard = RememberCard;
            saveShoppingCartOrderInput.BankRoutingNumber = BankRoutingNumber;
            saveShoppingCartOrderInput.BankAccountNumber = BankAccountNumber;
            saveShoppingCartOrderInput.CheckNumber = CheckNumber;
            saveShoppingCartOrderInput.CheckType = CheckType;
            saveShoppingCartOrderInput.PersonalIDType = PersonalIDType;
            saveShoppingCartOrderInput.DriversLicenseNumber = DriversLicenseNumber;
            saveShoppingCartOrderInput.DriversLicenseState = DriversLicenseState;
            saveShoppingCartOrderInput.FederalTaxId = FederalTaxId;
            // DateTime converts to Nullable<DateTime>. Because the field starts null, any date,
            // default(DateTime) included, differs from it, and the setter always runs its hooks
            // during construction.
            saveShoppingCartOrderInput.DateOfBirth = DateOfBirth;
            saveShoppingCartOrderInput.BillMeLaterOrderLineNumbers = BillMeLaterOrderLineNumbers;
            saveShoppingCartOrderInput.PurchaseOrderNumber = PurchaseOrderNumber;
            saveShoppingCartOrderInput.AddedOrModifiedBy = AddedOrModifiedBy;
            // The Int64 converts to Nullable<Int64>, so the whole signed range is accepted,
            // negative values included. The property setter adds no check of its own.
            saveShoppingCartOrderInput.CustomerCreditCardProfileId = CustomerCreditCardProfileId;
            saveShoppingCartOrderInput.EmailAddress = EmailAddress;
            saveShoppingCartOrderInput.PhoneNumber = PhoneNumber;
            saveShoppingCartOrderInput.IPAddress = IPAddress;
            saveShoppingCartOrderInput.EmployerMasterCustomerID = EmployerMasterCustomerID;
            // EmployerSubCustomerID is assigned right after EmployerMasterCustomerID, but the two
            // setters are independent. Nothing here verifies that the pair refers to one
            // consistent customer.
            saveShoppingCartOrderInput.EmployerSubCustomerID = EmployerSubCustomerID;
            saveShoppingCartOrderInput.PaypalSelected = PaypalSelected;
            saveShoppingCartOrderInput.PaypalToken = PaypalToken;
            saveShoppingCartOrderInput.PaypalPayerId = PaypalPayerId;
            saveShoppingCartOrderInput.PaypalTransactionId = PaypalTransactionId;
            // If any setter or Changing hook above throws, the assignments after it never run and
            // the object is not returned.
            saveShoppingCartOrderInput.SaveCreditCardWithOrder = SaveCreditCardWithOrder;
            // The entity returned here is not added to or attached to any context by this method.
            // Tracking of its changes begins only when a caller attaches or adds it.
            return saveShoppingCartOrderInput;
        }

        /// <summary>
        /// This is the only property in the class marked EntityKeyProperty=true. Every other scalar
        /// here carries EntityKeyProperty=false, so the entity's identity rests on this one member.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            // The getter returns the backing field with no check and raises no notification.
            get
            {
                // Until the setter has run, the field holds its default null. An instance created
                // without the factory therefore reports a null key, even though the setter itself
                // rejects null.
                return _InternalKey;
            }
            set
            {
                // String inequality here compares values, not references. Assigning an equal
                // string skips both partial hooks and both Report calls, so the change tracker
                // does not mark the entity modified.
                if (_InternalKey != value)
                {
                    // The Changing hook receives the new value while the field still holds the old
                    // one. Any extra validation placed in a partial implementation must throw
                    // here, before ReportPropertyChanging, so that nothing has been reported or
                    // stored yet.
                    OnInternalKeyChanging(value);
                    // ReportPropertyChanging must run before the field is written, so the
                    // ObjectContext can record the original value for this property. If the
                    // assignment is moved above this call, the tracker sees the new value as the
                    // original one and the update is lost.
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue throw a ConstraintException on null.
                    // This property is the entity key (EntityKeyProperty=true), so a key is never
                    // stored as null. Changing it after the object is attached to a context is
                    // rejected by the change tracker.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // ReportPropertyChanged must follow the assignment. It marks the property
                    // modified and raises PropertyChanged, and listeners read the property during
                    // that event, so they must see the new value.
                    ReportPropertyChanged("InternalKey");
                    // The Changed hook runs last, when the field and the tracker state are both
                    // settled. Any side effect that depends on the stored value belongs here, not
                    // in the Changing hook.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// With [Serializable], binary serialization copies this field directly. The setter's null
        /// check and its hooks do not run on that path.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// The hook is declared without a body. A call does nothing unless an implementing
        /// declaration exists, which is why the setter can call it unconditionally. It receives the
        /// incoming value, not the stored one.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();

        /// <summary>
        /// This property is optional in the model, like most here. Only InternalKey,
        /// OrderSessionStateKey and ReceiptType carry IsNullable=false.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // The comparison is ordinal and case-sensitive, as for InternalKey. Replacing
                // "ABC" with "abc" counts as a change and raises both notifications.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // With the true argument, SetValidValue returns null unchanged, so clearing
                    // this property does not throw.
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
        /// Because [DataMember] sits on the property, the data contract serializer fills it through
        /// the setter. A payload that omits this member leaves the field at its default null, since
        /// no IsRequired flag is set.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMember()]
        public global::System.String OrderSessionStateKey
        {
            get
            {
                return _OrderSessionStateKey;
            }
            set
            {
                // Assigning the same string that is already stored skips the whole block. A
                // repeated form post that carries an unchanged key therefore leaves the property
                // unmodified.
                if (_OrderSessionStateKey != value)
                {
                    OnOrderSessionStateKeyChanging(value);
                    ReportPropertyChanging("OrderSessionStateKey");
                    // The true argument lets null through, even though the EDM attribute above
                    // marks this property IsNullable=false. Null is therefore accepted in memory,
                    // and any rejection happens only at the store.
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
        /// Both the model and the CLR type allow null, so this flag has three distinct states:
        /// true, false and null.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> BillPrimaryEmployer
        {
            get
            {
                return _BillPrimaryEmployer;
            }
            set
            {
                // Comparison of two Nullable<bool> values: null and false count as different, so
                // switching between "unset" and false still raises notifications. Assigning null
                // when the field is already null does nothing.
                if (_BillPrimaryEmployer != value)
                {
                    // The Changing hook gets a Nullable<Boolean>. An implementation must therefore
                    // handle null as well as true and false.
                    OnBillPrimaryEmployerChanging(value);
                    ReportPropertyChanging("BillPrimaryEmployer");
                    // The single-argument overload for value types performs no range or null
                    // check. The value is stored as given.
                    _BillPrimaryEmployer = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillPrimaryEmployer");
                    OnBillPrimaryEmployerChanged();
                }
            }
        }
        /// <summary>
        /// The field starts null, which is also the value the getter returns before any assignment.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _BillPrimaryEmployer;
        partial void OnBillPrimaryEmployerChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnBillPrimaryEmployerChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> UseCreditCardOnFile
        {
            get
            {
                return _UseCreditCardOnFile;
            }
            set
            {
                // The lifted comparison passes when the value moves from true to false, or from
                // either one to null. Only an identical value, null to null included, skips the
                // block.
                if (_UseCreditCardOnFile != value)
                {
                    OnUseCreditCardOnFileChanging(value);
                    ReportPropertyChanging("UseCreditCardOnFile");
                    // Whatever the caller passes is stored, since this overload checks nothing for
                    // value types.
                    _UseCreditCardOnFile = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UseCreditCardOnFile");
                    OnUseCreditCardOnFileChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _UseCreditCardOnFile;
        partial void OnUseCreditCardOnFileChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnUseCreditCardOnFileChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String PayorMasterCustomerId
        {
            get
            {
                return _PayorMasterCustomerId;
            }
            set
            {
                if (_PayorMasterCustomerId != value)
                {
                    OnPayorMasterCustomerIdChanging(value);
                    ReportPropertyChanging("PayorMasterCustomerId");
                    // Values are stored as text, so an id with leading zeros keeps them. "007" and
                    // "7" compare as different values.
                    _PayorMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PayorMasterCustomerId");
                    OnPayorMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _PayorMasterCustomerId;
        partial void OnPayorMasterCustomerIdChanging(global::System.String value);
        partial void OnPayorMasterCustomerIdChanged();

        /// <summary>
        /// The CLR type is Nullable&lt;Int16&gt;, so any value is limited to -32768 through 32767.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int16> PayorSubCustomerId
        {
            get
            {
                return _PayorSubCustomerId;
            }
            set
            {
                // A caller holding an Int32 must narrow it before assigning. An unchecked cast of
                // 40000 wraps to -25536 (40000 minus 65536), and that negative number would then
                // pass this comparison and be stored.
                if (_PayorSubCustomerId != value)
                {
                    OnPayorSubCustomerIdChanging(value);
                    ReportPropertyChanging("PayorSubCustomerId");
                    // There is no range check on this Int16, so negative values are stored as
                    // given.
                    _PayorSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PayorSubCustomerId");
                    OnPayorSubCustomerIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int16> _PayorSubCustomerId;
        partial void OnPayorSubCustomerIdChanging(global::System.Nullable<global::System.Int16> value);
        partial void OnPayorSubCustomerIdChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String PayorName
        {
            get
            {
                return _PayorName;
            }
            set
            {
                // The Changing hook runs before both reports. If it throws, no notification is
                // reported and the field keeps its old value.
                if (_PayorName != value)
                {
                    OnPayorNameChanging(value);
                    ReportPropertyChanging("PayorName");
                    // The true argument makes SetValidValue return the value as is. Null, or a
                    // string of any length, is stored without checks.
                    _PayorName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PayorName");
                    OnPayorNameChanged();
                }
            }
        }
        private global::System.String _PayorName;
        partial void OnPayorNameChanging(global::System.String value);
        partial void OnPayorNameChanged();

        /// <summary>
        /// This is one of three properties marked IsNullable=false. The factory takes a ReceiptType
        /// argument but accepts any string for it, so no set of allowed values is enforced here.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMember()]
        public global::System.String ReceiptType
        {
            get
            {
                return _ReceiptType;
            }
            set
            {
                // The comparison is ordinal, so the same receipt type written in different letter
                // case is treated as a new value and marks the property changed.
                if (_ReceiptType != value)
                {
                    OnReceiptTypeChanging(value);
                    ReportPropertyChanging("ReceiptType");
                    // The true argument lets null through, even though the EDM attribute above
                    // marks this property IsNullable=false. Null is therefore accepted in memory,
                    // and any rejection happens only at the store.
                    _ReceiptType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReceiptType");
                    OnReceiptTypeChanged();
                }
            }
        }
        private global::System.String _ReceiptType;
        partial void OnReceiptTypeChanging(global::System.String value);
        partial void OnReceiptTypeChanged();

        /// <summary>
        /// The currency code is plain text, and no list of valid codes is consulted anywhere in
        /// this class.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                // Ordinal comparison: "usd" replacing "USD" counts as a change. It raises both
                // notifications, and once the entity is tracked the property is marked modified.
                if (_CurrencyCode != value)
                {
                    OnCurrencyCodeChanging(value);
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                    OnCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _CurrencyCode;
        partial void OnCurrencyCodeChanging(global::System.String value);
        partial void OnCurrencyCodeChanged();

        /// <summary>
        /// The card number is declared as a string, so leading zeros and any separators survive
        /// exactly as the caller supplied them.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CreditCardNumber
        {
            get
            {
                return _CreditCardNumber;
            }
            set
            {
                if (_CreditCardNumber != value)
                {
                    // The Changing hook sees the incoming value before anything is stored.
                    // Throwing from it leaves both the field and the change tracker untouched.
                    OnCreditCardNumberChanging(value);
                    ReportPropertyChanging("CreditCardNumber");
                    _CreditCardNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CreditCardNumber");
                    OnCreditCardNumberChanged();
                }
            }
        }
        private global::System.String _CreditCardNumber;
        partial void OnCreditCardNumberChanging(global::System.String value);
        partial void OnCreditCardNumberChanged();

        /// <summary>
        /// Month and year are separate nullable Int16 properties, each with its own notifications.
        /// Setting both raises two changing/changed pairs.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int16> ExpirationMonth
        {
            get
            {
                return _ExpirationMonth;
            }
            set
            {
                // The lifted Int16 comparison treats 0 and null as different. A month of 0 set by
                // the factory and later replaced by null is reported as a change.
                if (_ExpirationMonth != value)
                {
                    OnExpirationMonthChanging(value);
                    ReportPropertyChanging("ExpirationMonth");
                    // There is no check that the month lies between 1 and 12. Any Int16, including
                    // 0 from the factory, is stored as given.
                    _ExpirationMonth = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExpirationMonth");
                    OnExpirationMonthChanged();
                }
            }
        }
        /// <summary>
        /// The field starts null when the object is created without the factory.
        /// </summary>
        private global::System.Nullable<global::System.Int16> _ExpirationMonth;
        partial void OnExpirationMonthChanging(global::System.Nullable<global::System.Int16> value);
        partial void OnExpirationMonthChanged();

        /// <summary>
        /// The year is a nullable Int16 whose maximum is 32767, so any four-digit year fits without
        /// overflow.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int16> ExpirationYear
        {
            get
            {
                return _ExpirationYear;
            }
            set
            {
                // Reassigning the same year skips the hooks and notifications, because equal Int16
                // values compare equal under the lifted operator.
                if (_ExpirationYear != value)
                {
                    OnExpirationYearChanging(value);
                    ReportPropertyChanging("ExpirationYear");
                    // There is no range check on the year. The factory stores 0 when the caller
                    // supplies no year.
                    _ExpirationYear = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExpirationYear");
                    OnExpirationYearChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int16> _ExpirationYear;
        partial void OnExpirationYearChanging(global::System.Nullable<global::System.Int16> value);
        partial void OnExpirationYearChanged();

        /// <summary>
        /// The value is a string rather than a number, so a code such as "012" keeps its leading
        /// zero.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String Cvv2
        {
            get
            {
                return _Cvv2;
            }
            set
            {
                // The comparison is by string value. Assigning a new string instance with the same
                // characters is not treated as a change.
                if (_Cvv2 != value)
                {
                    OnCvv2Changing(value);
                    ReportPropertyChanging("Cvv2");
                    _Cvv2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Cvv2");
                    OnCvv2Changed();
                }
            }
        }
        private global::System.String _Cvv2;
        partial void OnCvv2Changing(global::System.String value);
        partial void OnCvv2Changed();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String BillingAddressStreet
        {
            get
            {
                return _BillingAddressStreet;
            }
            set
            {
                // Each billing address part is a separate property. Setting street, city and state
                // one after another raises three changing/changed pairs, and hooks on one part may
                // see the others not yet updated.
                if (_BillingAddressStreet != value)
                {
                    OnBillingAddressStreetChanging(value);
                    ReportPropertyChanging("BillingAddressStreet");
                    _BillingAddressStreet = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressStreet");
                    OnBillingAddressStreetChanged();
                }
            }
        }
        private global::System.String _BillingAddressStreet;
        partial void OnBillingAddressStreetChanging(global::System.String value);
        partial void OnBillingAddressStreetChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String BillingAddressCity
        {
            get
            {
                return _BillingAddressCity;
            }
            set
            {
                if (_BillingAddressCity != value)
                {
                    OnBillingAddressCityChanging(value);
                    ReportPropertyChanging("BillingAddressCity");
                    // The true argument accepts null, so a partial address with no city can be
                    // stored.
                    _BillingAddressCity = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressCity");
                    OnBillingAddressCityChanged();
                }
            }
        }
        private global::System.String _BillingAddressCity;
        partial void OnBillingAddressCityChanging(global::System.String value);
        partial void OnBillingAddressCityChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String BillingAddressState
        {
            get
            {
                return _BillingAddressState;
            }
            set
            {
                if (_BillingAddressState != value)
                {
                    OnBillingAddressStateChanging(value);
                    ReportPropertyChanging("BillingAddressState");
                    // The state is free text, so a short code and a spelled-out name are stored
                    // alike and compare as different values.
                    _BillingAddressState = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressState");
                    OnBillingAddressStateChanged();
                }
            }
        }
        private global::System.String _BillingAddressState;
        partial void OnBillingAddressStateChanging(global::System.String value);
        partial void OnBillingAddressStateChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String BillingAddressPostalCode
        {
            get
            {
                return _BillingAddressPostalCode;
            }
            set
            {
                if (_BillingAddressPostalCode != value)
                {
                    OnBillingAddressPostalCodeChanging(value);
                    ReportPropertyChanging("BillingAddressPostalCode");
                    // A string keeps postal codes that contain letters or leading zeros in their
                    // exact form. A trailing space makes the value differ from one without it in
                    // the comparison above.
                    _BillingAddressPostalCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressPostalCode");
                    OnBillingAddressPostalCodeChanged();
                }
            }
        }
        private global::System.String _BillingAddressPostalCode;
        partial void OnBillingAddressPostalCodeChanging(global::System.String value);
        partial void OnBillingAddressPostalCodeChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String BillingAddressCountryCode
        {
            get
            {
                return _BillingAddressCountryCode;
            }
            set
            {
                // Changing only the letter case of the country code counts as a change, because
                // the comparison is ordinal.
                if (_BillingAddressCountryCode != value)
                {
                    OnBillingAddressCountryCodeChanging(value);
                    ReportPropertyChanging("BillingAddressCountryCode");
                    _BillingAddressCountryCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressCountryCode");
                    OnBillingAddressCountryCodeChanged();
                }
            }
        }
        private global::System.String _BillingAddressCountryCode;
        partial void OnBillingAddressCountryCodeChanging(global::System.String value);
        partial void OnBillingAddressCountryCodeChanged();

        /// <summary>
        /// Like the other flags, this one has three states: null, false and true. The factory
        /// always leaves it false or true.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> RememberCard
        {
            get
            {
                return _RememberCard;
            }
            set
            {
                // Switching the flag from null to false passes this test and raises notifications,
                // even though both states might be read as "off" by a caller.
                if (_RememberCard != value)
                {
                    OnRememberCardChanging(value);
                    ReportPropertyChanging("RememberCard");
                    _RememberCard = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RememberCard");
                    OnRememberCardChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _RememberCard;
        partial void OnRememberCardChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnRememberCardChanged();

        /// <summary>
        /// The routing number is text, so its leading zeros are kept. It is stored without any
        /// checksum or length check in this setter.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String BankRoutingNumber
        {
            get
            {
                return _BankRoutingNumber;
            }
            set
            {
                if (_BankRoutingNumber != value)
                {
                    OnBankRoutingNumberChanging(value);
                    ReportPropertyChanging("BankRoutingNumber");
                    // The true argument means a null routing number is stored rather than
                    // rejected.
                    _BankRoutingNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BankRoutingNumber");
                    OnBankRoutingNumberChanged();
                }
            }
        }
        private global::System.String _BankRoutingNumber;
        partial void OnBankRoutingNumberChanging(global::System.String value);
        partial void OnBankRoutingNumberChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String BankAccountNumber
        {
            get
            {
                return _BankAccountNumber;
            }
            set
            {
                // The account number is compared as text. "0123" and "123" are therefore different
                // values, and replacing one with the other is reported as a change.
                if (_BankAccountNumber != value)
                {
                    OnBankAccountNumberChanging(value);
                    ReportPropertyChanging("BankAccountNumber");
                    _BankAccountNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BankAccountNumber");
                    OnBankAccountNumberChanged();
                }
            }
        }
        private global::System.String _BankAccountNumber;
        partial void OnBankAccountNumberChanging(global::System.String value);
        partial void OnBankAccountNumberChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CheckNumber
        {
            get
            {
                return _CheckNumber;
            }
            set
            {
                // The check number is text, so non-numeric values are accepted and kept exactly as
                // given.
                if (_CheckNumber != value)
                {
                    OnCheckNumberChanging(value);
                    ReportPropertyChanging("CheckNumber");
                    _CheckNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CheckNumber");
                    OnCheckNumberChanged();
                }
            }
        }
        private global::System.String _CheckNumber;
        partial void OnCheckNumberChanging(global::System.String value);
        partial void OnCheckNumberChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CheckType
        {
            get
            {
                return _CheckType;
            }
            set
            {
                // The check type is free text, with no enumeration or value list applied in this
                // class.
                if (_CheckType != value)
                {
                    OnCheckTypeChanging(value);
                    ReportPropertyChanging("CheckType");
                    _CheckType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CheckType");
                    OnCheckTypeChanged();
                }
            }
        }
        private global::System.String _CheckType;
        partial void OnCheckTypeChanging(global::System.String value);
        partial void OnCheckTypeChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String PersonalIDType
        {
            get
            {
                return _PersonalIDType;
            }
            set
            {
                // Ordinal comparison: a change in letter case alone raises both notifications.
                if (_PersonalIDType != value)
                {
                    OnPersonalIDTypeChanging(value);
                    ReportPropertyChanging("PersonalIDType");
                    _PersonalIDType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PersonalIDType");
                    OnPersonalIDTypeChanged();
                }
            }
        }
        private global::System.String _PersonalIDType;
        partial void OnPersonalIDTypeChanging(global::System.String value);
        partial void OnPersonalIDTypeChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String DriversLicenseNumber
        {
            get
            {
                return _DriversLicenseNumber;
            }
            set
            {
                // The licence number and licence state are independent properties. Nothing here
                // ties one to the other.
                if (_DriversLicenseNumber != value)
                {
                    OnDriversLicenseNumberChanging(value);
                    ReportPropertyChanging("DriversLicenseNumber");
                    _DriversLicenseNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DriversLicenseNumber");
                    OnDriversLicenseNumberChanged();
                }
            }
        }
        private global::System.String _DriversLicenseNumber;
        partial void OnDriversLicenseNumberChanging(global::System.String value);
        partial void OnDriversLicenseNumberChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String DriversLicenseState
        {
            get
            {
                return _DriversLicenseState;
            }
            set
            {
                // The state is compared as text, so a short code and a full name count as
                // different values.
                if (_DriversLicenseState != value)
                {
                    OnDriversLicenseStateChanging(value);
                    ReportPropertyChanging("DriversLicenseState");
                    _DriversLicenseState = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DriversLicenseState");
                    OnDriversLicenseStateChanged();
                }
            }
        }
        private global::System.String _DriversLicenseState;
        partial void OnDriversLicenseStateChanging(global::System.String value);
        partial void OnDriversLicenseStateChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String FederalTaxId
        {
            get
            {
                return _FederalTaxId;
            }
            set
            {
                // The tax id is stored as text with any separators the caller includes.
                // "12-3456789" and "123456789" compare as different.
                if (_FederalTaxId != value)
                {
                    OnFederalTaxIdChanging(value);
                    ReportPropertyChanging("FederalTaxId");
                    _FederalTaxId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FederalTaxId");
                    OnFederalTaxIdChanged();
                }
            }
        }
        private global::System.String _FederalTaxId;
        partial void OnFederalTaxIdChanging(global::System.String value);
        partial void OnFederalTaxIdChanged();

        /// <summary>
        /// DateOfBirth is nullable in the model, and the CLR type matches, so null is a legal
        /// stored value when the property is set directly.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.DateTime> DateOfBirth
        {
            get
            {
                return _DateOfBirth;
            }
            set
            {
                // DateTime equality compares ticks only and ignores Kind. Replacing a Local value
                // with a Utc value of the same ticks counts as no change, so the stored Kind stays
                // the old one.
                if (_DateOfBirth != value)
                {
                    OnDateOfBirthChanging(value);
                    ReportPropertyChanging("DateOfBirth");
                    // There is no range check on the date. When the object is built through the
                    // factory, default(DateTime) is stored rather than null.
                    _DateOfBirth = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DateOfBirth");
                    OnDateOfBirthChanged();
                }
            }
        }
        /// <summary>
        /// The field starts null. The factory always replaces it with a concrete date.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _DateOfBirth;
        partial void OnDateOfBirthChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnDateOfBirthChanged();

        /// <summary>
        /// Several order line numbers are held in a single string. This class neither splits nor
        /// parses it, so the list format is set entirely by the code that writes and reads it.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String BillMeLaterOrderLineNumbers
        {
            get
            {
                return _BillMeLaterOrderLineNumbers;
            }
            set
            {
                // Reordering the same line numbers inside the string yields a different value, so
                // it is reported as a change.
                if (_BillMeLaterOrderLineNumbers != value)
                {
                    OnBillMeLaterOrderLineNumbersChanging(value);
                    ReportPropertyChanging("BillMeLaterOrderLineNumbers");
                    _BillMeLaterOrderLineNumbers = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillMeLaterOrderLineNumbers");
                    OnBillMeLaterOrderLineNumbersChanged();
                }
            }
        }
        private global::System.String _BillMeLaterOrderLineNumbers;
        partial void OnBillMeLaterOrderLineNumbersChanging(global::System.String value);
        partial void OnBillMeLaterOrderLineNumbersChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String PurchaseOrderNumber
        {
            get
            {
                return _PurchaseOrderNumber;
            }
            set
            {
                // The purchase order number is stored as text without any check in this setter.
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

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                // This class never fills the value automatically. Only the factory argument or an
                // explicit assignment sets it.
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

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int64> CustomerCreditCardProfileId
        {
            get
            {
                return _CustomerCreditCardProfileId;
            }
            set
            {
                // The lifted Int64 comparison treats 0 and null as different, so clearing a
                // factory-set 0 to null is reported as a change.
                if (_CustomerCreditCardProfileId != value)
                {
                    OnCustomerCreditCardProfileIdChanging(value);
                    ReportPropertyChanging("CustomerCreditCardProfileId");
                    // The factory always stores a number here, 0 when none is passed. That value
                    // cannot be told apart from an explicit profile id of 0.
                    _CustomerCreditCardProfileId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerCreditCardProfileId");
                    OnCustomerCreditCardProfileIdChanged();
                }
            }
        }
        /// <summary>
        /// The field starts null when the object is built without the factory.
        /// </summary>
        private global::System.Nullable<global::System.Int64> _CustomerCreditCardProfileId;
        partial void OnCustomerCreditCardProfileIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnCustomerCreditCardProfileIdChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String EmailAddress
        {
            get
            {
                return _EmailAddress;
            }
            set
            {
                // The email address is stored as given, with no format check in this setter.
                // Ordinal comparison makes a change in letter case count as a change.
                if (_EmailAddress != value)
                {
                    OnEmailAddressChanging(value);
                    ReportPropertyChanging("EmailAddress");
                    _EmailAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmailAddress");
                    OnEmailAddressChanged();
                }
            }
        }
        private global::System.String _EmailAddress;
        partial void OnEmailAddressChanging(global::System.String value);
        partial void OnEmailAddressChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String PhoneNumber
        {
            get
            {
                return _PhoneNumber;
            }
            set
            {
                // The phone number is text. Formatting differences such as spaces or dashes make
                // two numbers compare as different values.
                if (_PhoneNumber != value)
                {
                    OnPhoneNumberChanging(value);
                    ReportPropertyChanging("PhoneNumber");
                    _PhoneNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneNumber");
                    OnPhoneNumberChanged();
                }
            }
        }
        private global::System.String _PhoneNumber;
        partial void OnPhoneNumberChanging(global::System.String value);
        partial void OnPhoneNumberChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String IPAddress
        {
            get
            {
                return _IPAddress;
            }
            set
            {
                // The address is stored as text, not as an address type. IPv4 and IPv6 forms are
                // both accepted, and "::1" and "0:0:0:0:0:0:0:1" count as different values.
                if (_IPAddress != value)
                {
                    OnIPAddressChanging(value);
                    ReportPropertyChanging("IPAddress");
                    _IPAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("IPAddress");
                    OnIPAddressChanged();
                }
            }
        }
        private global::System.String _IPAddress;
        partial void OnIPAddressChanging(global::System.String value);
        partial void OnIPAddressChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String EmployerMasterCustomerID
        {
            get
            {
                return _EmployerMasterCustomerID;
            }
            set
            {
                // The employer id is text, so its leading zeros survive. It is separate from the
                // payor ids above.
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

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int16> EmployerSubCustomerID
        {
            get
            {
                return _EmployerSubCustomerID;
            }
            set
            {
                // This property pairs with EmployerMasterCustomerID, but it is set and notified on
                // its own.
                if (_EmployerSubCustomerID != value)
                {
                    OnEmployerSubCustomerIDChanging(value);
                    ReportPropertyChanging("EmployerSubCustomerID");
                    // No check is made on the Int16, so a negative value is stored as given.
                    _EmployerSubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EmployerSubCustomerID");
                    OnEmployerSubCustomerIDChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int16> _EmployerSubCustomerID;
        partial void OnEmployerSubCustomerIDChanging(global::System.Nullable<global::System.Int16> value);
        partial void OnEmployerSubCustomerIDChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> PaypalSelected
        {
            get
            {
                return _PaypalSelected;
            }
            set
            {
                // The flag is stored independently of the three PayPal strings below. Nothing here
                // requires them to be filled when it is true.
                if (_PaypalSelected != value)
                {
                    OnPaypalSelectedChanging(value);
                    ReportPropertyChanging("PaypalSelected");
                    _PaypalSelected = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PaypalSelected");
                    OnPaypalSelectedChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _PaypalSelected;
        partial void OnPaypalSelectedChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnPaypalSelectedChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String PaypalToken
        {
            get
            {
                return _PaypalToken;
            }
            set
            {
                // Token, payer id and transaction id are separate string properties, each with its
                // own hooks and notifications.
                if (_PaypalToken != value)
                {
                    OnPaypalTokenChanging(value);
                    ReportPropertyChanging("PaypalToken");
                    _PaypalToken = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PaypalToken");
                    OnPaypalTokenChanged();
                }
            }
        }
        private global::System.String _PaypalToken;
        partial void OnPaypalTokenChanging(global::System.String value);
        partial void OnPaypalTokenChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String PaypalPayerId
        {
            get
            {
                return _PaypalPayerId;
            }
            set
            {
                if (_PaypalPayerId != value)
                {
                    OnPaypalPayerIdChanging(value);
                    ReportPropertyChanging("PaypalPayerId");
                    // The true argument accepts null, so the payer id can be cleared without an
                    // exception.
                    _PaypalPayerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PaypalPayerId");
                    OnPaypalPayerIdChanged();
                }
            }
        }
        private global::System.String _PaypalPayerId;
        partial void OnPaypalPayerIdChanging(global::System.String value);
        partial void OnPaypalPayerIdChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String PaypalTransactionId
        {
            get
            {
                return _PaypalTransactionId;
            }
            set
            {
                // Ordinal comparison: a change in letter case alone raises both notifications.
                if (_PaypalTransactionId != value)
                {
                    OnPaypalTransactionIdChanging(value);
                    ReportPropertyChanging("PaypalTransactionId");
                    _PaypalTransactionId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PaypalTransactionId");
                    OnPaypalTransactionIdChanged();
                }
            }
        }
        private global::System.String _PaypalTransactionId;
        partial void OnPaypalTransactionIdChanging(global::System.String value);
        partial void OnPaypalTransactionIdChanged();

        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> SaveCreditCardWithOrder
        {
            get
            {
                return _SaveCreditCardWithOrder;
            }
            set
            {
                // The lifted Boolean comparison counts null to false as a change. The factory
                // therefore always leaves this flag at false or true.
                if (_SaveCreditCardWithOrder != value)
                {
                    OnSaveCreditCardWithOrderChanging(value);
                    ReportPropertyChanging("SaveCreditCardWithOrder");
                    _SaveCreditCardWithOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SaveCreditCardWithOrder");
                    OnSaveCreditCardWithOrderChanged();
                }
            }
        }
        /// <summary>
        /// The field starts null when the object is created without the factory.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _SaveCreditCardWithOrder;
        partial void OnSaveCreditCardWithOrderChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnSaveCreditCardWithOrderChanged();

        /// <summary>
        /// Entity Framework navigation end named by the relationship string. The same name must
        /// appear verbatim in the getter and the setter, and it must match the model. A rename in
        /// only one place makes the RelationshipManager calls throw at runtime.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "SaveShoppingCartOrderInputSaveShoppingCartOrderVIResponsesToValidationIssueResponse", "ValidationIssueResponse")]
        [System.Xml.Serialization.XmlArrayItemAttribute("ValidationIssueResponse", typeof(ValidationIssueResponse))]
        [DataMember()]
        [System.Xml.Serialization.SoapIgnore()]
        [System.Xml.Serialization.XmlArray("SaveShoppingCartOrderVIResponses")]
        public global::System.Data.Objects.DataClasses.EntityCollection<ValidationIssueResponse> SaveShoppingCartOrderVIResponses
        {
            // XmlArray and XmlArrayItem make XmlSerializer write this collection as a
            // SaveShoppingCartOrderVIResponses element with ValidationIssueResponse children.
            // SoapIgnore leaves it out of SOAP-encoded output.
            get
            {
                // The collection comes from the RelationshipManager rather than a field. The first
                // read creates an empty collection, so the getter never returns null. Later reads
                // return the same instance, which the context keeps in step with the related
                // ValidationIssueResponse entities.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ValidationIssueResponse>("Milerel.DataServices.EF.Model.Base.DataModel.SaveShoppingCartOrderInputSaveShoppingCartOrderVIResponsesToValidationIssueResponse", "ValidationIssueResponse");
            }
            // Only null is filtered out. Assigning the very instance the getter returned still
            // passes that instance to InitializeRelatedCollection.
            set
            {
                // A null assignment is ignored, so the existing collection stays in place. This
                // lets serializers that write null leave the relationship untouched.
                // InitializeRelatedCollection is meant for attaching a collection built during
                // deserialization, and the Entity Framework refuses it once this end of the
                // relationship already has a collection.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ValidationIssueResponse>("Milerel.DataServices.EF.Model.Base.DataModel.SaveShoppingCartOrderInputSaveShoppingCartOrderVIResponsesToValidationIssueResponse", "ValidationIssueResponse", value);
                }
            }
        }
    }
}

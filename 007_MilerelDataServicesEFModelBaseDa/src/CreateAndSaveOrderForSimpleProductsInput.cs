// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Data.EntityClient;
using System.Xml.Serialization;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <Summary>
    /// No Metadata Documentation available.
    /// </Summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CreateAndSaveOrderForSimpleProductsInput")]
    [System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public class CreateAndSaveOrderForSimpleProductsInput : BusinessEntity
    {

        #region Factory Method
    
        /// <Summary>
        /// Create a new CreateAndSaveOrderForSimpleProductsInput object.
        /// </Summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="AnonymousUserID">Initial value of the AnonymousUserID property.</param>
        /// <param name="WorkflowID">Initial value of the WorkflowID property.</param>
        /// <param name="WorkflowName">Initial value of the WorkflowName property.</param>
        /// <param name="OrderSessionStateKey">Initial value of the OrderSessionStateKey property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        /// <param name="FirstName">Initial value of the FirstName property.</param>
        /// <param name="LastName">Initial value of the LastName property.</param>
        /// <param name="CustomerClassCode">Initial value of the CustomerClassCode property.</param>
        /// <param name="CompanyName">Initial value of the CompanyName property.</param>
        /// <param name="JobTitle">Initial value of the JobTitle property.</param>
        /// <param name="Email">Initial value of the Email property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="CreditCardNumber">Initial value of the CreditCardNumber property.</param>
        /// <param name="ExpirationMonth">Initial value of the ExpirationMonth property.</param>
        /// <param name="ExpirationYear">Initial value of the ExpirationYear property.</param>
        /// <param name="Cvv2">Initial value of the Cvv2 property.</param>
        /// <param name="BillingAddressTypeCode">Initial value of the BillingAddressTypeCode property.</param>
        /// <param name="BillingAddress1">Initial value of the BillingAddress1 property.</param>
        /// <param name="BillingAddress2">Initial value of the BillingAddress2 property.</param>
        /// <param name="BillingAddress3">Initial value of the BillingAddress3 property.</param>
        /// <param name="BillingAddressCity">Initial value of the BillingAddressCity property.</param>
        /// <param name="BillingAddressState">Initial value of the BillingAddressState property.</param>
        /// <param name="BillingAddressPostalCode">Initial value of the BillingAddressPostalCode property.</param>
        /// <param name="BillingAddressCountryCode">Initial value of the BillingAddressCountryCode property.</param>
        /// <param name="OverrideAddressValidation">Initial value of the OverrideAddressValidation property.</param>
        /// <param name="BankRoutingNumber">Initial value of the BankRoutingNumber property.</param>
        /// <param name="BankAccountNumber">Initial value of the BankAccountNumber property.</param>
        /// <param name="CheckNumber">Initial value of the CheckNumber property.</param>
        /// <param name="CheckType">Initial value of the CheckType property.</param>
        /// <param name="PersonalIDType">Initial value of the PersonalIDType property.</param>
        /// <param name="DriversLicenseNumber">Initial value of the DriversLicenseNumber property.</param>
        /// <param name="DriversLicenseState">Initial value of the DriversLicenseState property.</param>
        /// <param name="FederalTaxId">Initial value of the FederalTaxId property.</param>
        /// <param name="DateOfBirth">Initial value of the DateOfBirth property.</param>
        /// <param name="PhoneNumber">Initial value of the PhoneNumber property.</param>
        /// <param name="IPAddress">Initial value of the IPAddress property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="PayorName">Initial value of the PayorName property.</param>
        /// <param name="PaypalSelected">Initial value of the PaypalSelected property.</param>
        /// <param name="PaypalToken">Initial value of the PaypalToken property.</param>
        /// <param name="PaypalPayerId">Initial value of the PaypalPayerId property.</param>
        /// <param name="PaypalTransactionId">Initial value of the PaypalTransactionId property.</param>
        public static CreateAndSaveOrderForSimpleProductsInput CreateCreateAndSaveOrderForSimpleProductsInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerID, global::System.Int16 SubCustomerID, global::System.String AnonymousUserID, global::System.String WorkflowID, global::System.String WorkflowName, global::System.String OrderSessionStateKey, global::System.String AddedOrModifiedBy, global::System.String FirstName, global::System.String LastName, global::System.String CustomerClassCode, global::System.String CompanyName, global::System.String JobTitle, global::System.String Email, global::System.String CurrencyCode, global::System.String CreditCardNumber, global::System.Int16 ExpirationMonth, global::System.Int16 ExpirationYear, global::System.String Cvv2, global::System.String BillingAddressTypeCode, global::System.String BillingAddress1, global::System.String BillingAddress2, global::System.String BillingAddress3, global::System.String BillingAddressCity, global::System.String BillingAddressState, global::System.String BillingAddressPostalCode, global::System.String BillingAddressCountryCode, global::System.Boolean OverrideAddressValidation, global::System.String BankRoutingNumber, global::System.String BankAccountNumber, global::System.String CheckNumber, global::System.String CheckType, global::System.String PersonalIDType, global::System.String DriversLicenseNumber, global::System.String DriversLicenseState, global::System.String FederalTaxId, global::System.DateTime DateOfBirth, global::System.String PhoneNumber, global::System.String IPAddress, global::System.String OrderNumber, global::System.String PayorName, global::System.Boolean PaypalSelected, global::System.String PaypalToken, global::System.String PaypalPayerId, global::System.String PaypalTransactionId)
        {
            // Creates the input with the parameterless constructor and then assigns all 46
            // parameters through their property setters, so validation and change notification run
            // exactly as for later assignments. InternalKey is the only property validated as
            // non-nullable, and it is assigned first. A null InternalKey therefore throws
            // ConstraintException before any other field is set.
            CreateAndSaveOrderForSimpleProductsInput createAndSaveOrderForSimpleProductsInput = new CreateAndSaveOrderForSimpleProductsInput();
            createAndSaveOrderForSimpleProductsInput.InternalKey = InternalKey;
            createAndSaveOrderForSimpleProductsInput.NavigationKey = NavigationKey;
            createAndSaveOrderForSimpleProductsInput.MasterCustomerID = MasterCustomerID;
            // SubCustomerID is taken as a plain Int16 and widened to a nullable one, so an input
            // built here always holds a number. To show that the field is absent, the caller must
            // set the property to null afterwards.
            createAndSaveOrderForSimpleProductsInput.SubCustomerID = SubCustomerID;
            createAndSaveOrderForSimpleProductsInput.AnonymousUserID = AnonymousUserID;
            createAndSaveOrderForSimpleProductsInput.WorkflowID = WorkflowID;
            createAndSaveOrderForSimpleProductsInput.WorkflowName = WorkflowName;
            createAndSaveOrderForSimpleProductsInput.OrderSessionStateKey = OrderSessionStateKey;
            createAndSaveOrderForSimpleProductsInput.AddedOrModifiedBy = AddedOrModifiedBy;
            createAndSaveOrderForSimpleProductsInput.FirstName = FirstName;
            createAndSaveOrderForSimpleProductsInput.LastName = LastName;
            createAndSaveOrderForSimpleProductsInput.CustomerClassCode = CustomerClassCode;
            createAndSaveOrderForSimpleProductsInput.CompanyName = CompanyName;
            createAndSaveOrderForSimpleProductsInput.JobTitle = JobTitle;
            createAndSaveOrderForSimpleProductsInput.Email = Email;
            createAndSaveOrderForSimpleProductsInput.CurrencyCode = CurrencyCode;
            createAndSaveOrderForSimpleProductsInput.CreditCardNumber = CreditCardNumber;
            // Month and year are Int16 values with no range check anywhere in this class. A value
            // such as 13 or -1 is stored as given; only the parameter type limits them to -32768
            // through 32767. The class also does not check month and year against each other.
            createAndSaveOrderForSimpleProductsInput.ExpirationMonth = ExpirationMonth;
            createAndSaveOrderForSimpleProductsInput.ExpirationYear = ExpirationYear;
            createAndSaveOrderForSimpleProductsInput.Cvv2 = Cvv2;
            createAndSaveOrderForSimpleProductsInput.BillingAddressTypeCode = BillingAddressTypeCode;
            createAndSaveOrderForSimpleProductsInput.BillingAddress1 = BillingAddress1;
            createAndSaveOrderForSimpleProductsInput.BillingAddress2 = BillingAddress2;
            createAndSaveOrderForSimpleProductsInput.BillingAddress3 = BillingAddress3;
            createAndSaveOrderForSimpleProductsInput.BillingAddressCity = BillingAddressCity;
            createAndSaveOrderForSimpleProductsInput.BillingAddressState = BillingAddressState;
            createAndSaveOrderForSimpleProductsInput.BillingAddressPostalCode = BillingAddressPostalCode;
            createAndSaveOrderForSimpleProductsInput.BillingAddressCountryCode = BillingAddressCountryCode;
            // This flag arrives as a plain Boolean, as PaypalSelected does further down. The
            // factory therefore stores true or false and never the null state that the property
            // allows.
            createAndSaveOrderForSimpleProductsInput.OverrideAddressValidation = OverrideAddressValidation;
            createAndSaveOrderForSimpleProductsInput.BankRoutingNumber = BankRoutingNumber;
            createAndSaveOrderForSimpleProductsInput.BankAccountNumber = BankAccountNumber;
            createAndSaveOrderForSimpleProductsInput.CheckNumber = CheckNumber;
            createAndSaveOrderForSimpleProductsInput.CheckType = CheckType;
            createAndSaveOrderForSimpleProductsInput.PersonalIDType = PersonalIDType;
            createAndSaveOrderForSimpleProductsInput.DriversLicenseNumber = DriversLicenseNumber;
            createAndSaveOrderForSimpleProductsInput.DriversLicenseState = DriversLicenseState;
            createAndSaveOrderForSimpleProductsInput.FederalTaxId = FederalTaxId;
            // A DateTime argument is always stored as a value, time of day included. DateOfBirth
            // becomes null only if the property is set to null after creation.
            createAndSaveOrderForSimpleProductsInput.DateOfBirth = DateOfBirth;
            createAndSaveOrderForSimpleProductsInput.PhoneNumber = PhoneNumber;
            createAndSaveOrderForSimpleProductsInput.IPAddress = IPAddress;
            createAndSaveOrderForSimpleProductsInput.OrderNumber = OrderNumber;
            createAndSaveOrderForSimpleProductsInput.PayorName = PayorName;
            createAndSaveOrderForSimpleProductsInput.PaypalSelected = PaypalSelected;
            createAndSaveOrderForSimpleProductsInput.PaypalToken = PaypalToken;
            createAndSaveOrderForSimpleProductsInput.PaypalPayerId = PaypalPayerId;
            createAndSaveOrderForSimpleProductsInput.PaypalTransactionId = PaypalTransactionId;
            // This method does not attach or add the new object to any context; that is left to
            // the caller.
            return createAndSaveOrderForSimpleProductsInput;
        }

        #endregion

        #region Primitive Properties

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            // Every getter in this class returns its backing field directly, with no lazy loading
            // or conversion, so reading a property never raises notifications.
            get
            {
                return _InternalKey;
            }
            set
            {
                // The guard makes assigning the current value a no-op. For the key this matters:
                // reassigning the same key to a tracked entity never reaches
                // ReportPropertyChanging, so it does not trip the key-change check there.
                if (_InternalKey != value)
                {
                    // This call must come before the field changes so that listeners and an
                    // attached context can capture the old value. For an entity tracked by a
                    // context, EF rejects this call for a key property, which leaves the key
                    // unchanged.
                    ReportPropertyChanging("InternalKey");
                    // The false argument makes a null value throw ConstraintException. The
                    // notification above has then already been raised, while the matching
                    // ReportPropertyChanged below is skipped.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// The field stays null until it is assigned. Its setter is the only one in this class that
        /// refuses null, so once set it cannot be cleared back to null.
        /// </summary>
        private global::System.String _InternalKey;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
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
                // Null and an empty string are different values for this comparison, so switching
                // from one to the other raises both notifications.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // The true argument accepts null, so NavigationKey can be cleared, unlike
                    // InternalKey.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    // This notification is raised only after the field holds the new value, so a
                    // PropertyChanged handler that reads NavigationKey sees the updated text.
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerID
        {
            get
            {
                return _MasterCustomerID;
            }
            set
            {
                // The comparison is ordinal and case-sensitive, so changing "abc" to "ABC" is
                // reported as a change.
                if (_MasterCustomerID != value)
                {
                    ReportPropertyChanging("MasterCustomerID");
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private global::System.String _MasterCustomerID;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int16> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // A lifted nullable comparison applies here: the field starts as null, so first
                // assigning 0 differs from null and raises notifications, while assigning 0 again
                // later does not.
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    // The nullable overload of SetValidValue takes no nullability flag and returns
                    // its argument, so null passes through and the number itself is not
                    // range-checked.
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        /// <summary>
        /// The field stays null until the factory or a caller assigns it.
        /// </summary>
        private Nullable<global::System.Int16> _SubCustomerID;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AnonymousUserID
        {
            get
            {
                return _AnonymousUserID;
            }
            set
            {
                if (_AnonymousUserID != value)
                {
                    ReportPropertyChanging("AnonymousUserID");
                    // This class places no length or format limit on the identifier; any non-null
                    // or null string is stored as passed.
                    _AnonymousUserID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnonymousUserID");
                }
            }
        }
        private global::System.String _AnonymousUserID;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String WorkflowID
        {
            get
            {
                return _WorkflowID;
            }
            set
            {
                // Each property runs the same sequence of guard, notify-changing, validate, assign
                // and notify-changed, and it touches only its own field. Nothing here keeps
                // WorkflowID and WorkflowName consistent with each other.
                if (_WorkflowID != value)
                {
                    ReportPropertyChanging("WorkflowID");
                    _WorkflowID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WorkflowID");
                }
            }
        }
        private global::System.String _WorkflowID;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String WorkflowName
        {
            get
            {
                return _WorkflowName;
            }
            set
            {
                if (_WorkflowName != value)
                {
                    ReportPropertyChanging("WorkflowName");
                    // The property can be set back to null later, which counts as a change from
                    // any stored text.
                    _WorkflowName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WorkflowName");
                }
            }
        }
        private global::System.String _WorkflowName;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // The name string is passed as a literal and has to match the property's own
                    // name so that listeners and the change tracker attribute the change to this
                    // member. Renaming the property without renaming these strings would report a
                    // different member.
                    ReportPropertyChanging("OrderSessionStateKey");
                    _OrderSessionStateKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderSessionStateKey");
                }
            }
        }
        private global::System.String _OrderSessionStateKey;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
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
                // Nothing in this class fills this value on change; it holds whatever the factory
                // or a caller assigns.
                if (_AddedOrModifiedBy != value)
                {
                    ReportPropertyChanging("AddedOrModifiedBy");
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                }
            }
        }
        private global::System.String _AddedOrModifiedBy;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FirstName
        {
            get
            {
                return _FirstName;
            }
            set
            {
                // FirstName and LastName are notified separately, so assigning both raises two
                // change pairs. A handler that combines them sees an intermediate state after the
                // first assignment.
                if (_FirstName != value)
                {
                    ReportPropertyChanging("FirstName");
                    _FirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FirstName");
                }
            }
        }
        private global::System.String _FirstName;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LastName
        {
            get
            {
                return _LastName;
            }
            set
            {
                if (_LastName != value)
                {
                    ReportPropertyChanging("LastName");
                    // A null LastName is accepted, the same as every string property here except
                    // InternalKey.
                    _LastName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LastName");
                }
            }
        }
        private global::System.String _LastName;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CustomerClassCode
        {
            get
            {
                return _CustomerClassCode;
            }
            set
            {
                // The code is stored as given; this class does not check it against any list of
                // allowed codes.
                if (_CustomerClassCode != value)
                {
                    ReportPropertyChanging("CustomerClassCode");
                    _CustomerClassCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerClassCode");
                }
            }
        }
        private global::System.String _CustomerClassCode;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CompanyName
        {
            get
            {
                return _CompanyName;
            }
            set
            {
                if (_CompanyName != value)
                {
                    ReportPropertyChanging("CompanyName");
                    // When the value is unchanged the setter returns before either notification,
                    // so handlers see no event.
                    _CompanyName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CompanyName");
                }
            }
        }
        private global::System.String _CompanyName;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String JobTitle
        {
            get
            {
                return _JobTitle;
            }
            set
            {
                if (_JobTitle != value)
                {
                    ReportPropertyChanging("JobTitle");
                    // Any text, including null, is accepted and stored.
                    _JobTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("JobTitle");
                }
            }
        }
        private global::System.String _JobTitle;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Email
        {
            get
            {
                return _Email;
            }
            set
            {
                // Email has no format check: text without an "@" is stored just like any other
                // string.
                if (_Email != value)
                {
                    ReportPropertyChanging("Email");
                    _Email = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Email");
                }
            }
        }
        private global::System.String _Email;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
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
                    // The code is not checked against a code list, and its case is kept as given,
                    // so "usd" and "USD" count as different values.
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("CreditCardNumber");
                    // This property carries DataMember like every scalar property here, so
                    // data-contract serialization of the object includes its value.
                    _CreditCardNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CreditCardNumber");
                }
            }
        }
        private global::System.String _CreditCardNumber;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int16> ExpirationMonth
        {
            get
            {
                return _ExpirationMonth;
            }
            set
            {
                // The null-to-number case applies here as well: the first assignment after
                // creation always counts as a change.
                if (_ExpirationMonth != value)
                {
                    ReportPropertyChanging("ExpirationMonth");
                    // The setter does not check that the month falls between 1 and 12.
                    _ExpirationMonth = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExpirationMonth");
                }
            }
        }
        private Nullable<global::System.Int16> _ExpirationMonth;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int16> ExpirationYear
        {
            get
            {
                return _ExpirationYear;
            }
            set
            {
                // Year is not compared with the month or with the current date anywhere in this
                // class.
                if (_ExpirationYear != value)
                {
                    ReportPropertyChanging("ExpirationYear");
                    _ExpirationYear = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExpirationYear");
                }
            }
        }
        private Nullable<global::System.Int16> _ExpirationYear;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Cvv2
        {
            get
            {
                return _Cvv2;
            }
            set
            {
                // Because the type is string, leading zeros survive; for example, "012" stays
                // three characters, where an Int16 would hold 12.
                if (_Cvv2 != value)
                {
                    ReportPropertyChanging("Cvv2");
                    _Cvv2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Cvv2");
                }
            }
        }
        private global::System.String _Cvv2;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BillingAddressTypeCode
        {
            get
            {
                return _BillingAddressTypeCode;
            }
            set
            {
                // The type code is kept as text and is not validated or interpreted in this class.
                if (_BillingAddressTypeCode != value)
                {
                    ReportPropertyChanging("BillingAddressTypeCode");
                    _BillingAddressTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressTypeCode");
                }
            }
        }
        private global::System.String _BillingAddressTypeCode;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BillingAddress1
        {
            get
            {
                return _BillingAddress1;
            }
            set
            {
                // The three billing address lines are independent properties. This class never
                // joins, trims or reorders them.
                if (_BillingAddress1 != value)
                {
                    ReportPropertyChanging("BillingAddress1");
                    _BillingAddress1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddress1");
                }
            }
        }
        private global::System.String _BillingAddress1;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BillingAddress2
        {
            get
            {
                return _BillingAddress2;
            }
            set
            {
                // A null second line has no effect on the first or third.
                if (_BillingAddress2 != value)
                {
                    ReportPropertyChanging("BillingAddress2");
                    _BillingAddress2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddress2");
                }
            }
        }
        private global::System.String _BillingAddress2;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BillingAddress3
        {
            get
            {
                return _BillingAddress3;
            }
            set
            {
                // Setting this line raises notifications only for BillingAddress3, even when the
                // address lines are edited as a group.
                if (_BillingAddress3 != value)
                {
                    ReportPropertyChanging("BillingAddress3");
                    _BillingAddress3 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddress3");
                }
            }
        }
        private global::System.String _BillingAddress3;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BillingAddressCity
        {
            get
            {
                return _BillingAddressCity;
            }
            set
            {
                // The city name is stored exactly as given, including case and spacing.
                if (_BillingAddressCity != value)
                {
                    ReportPropertyChanging("BillingAddressCity");
                    _BillingAddressCity = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressCity");
                }
            }
        }
        private global::System.String _BillingAddressCity;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BillingAddressState
        {
            get
            {
                return _BillingAddressState;
            }
            set
            {
                // State is a free string with no list or length check here.
                if (_BillingAddressState != value)
                {
                    ReportPropertyChanging("BillingAddressState");
                    _BillingAddressState = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressState");
                }
            }
        }
        private global::System.String _BillingAddressState;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BillingAddressPostalCode
        {
            get
            {
                return _BillingAddressPostalCode;
            }
            set
            {
                // Stored as text, a postal code such as "01234" keeps its leading zero.
                if (_BillingAddressPostalCode != value)
                {
                    ReportPropertyChanging("BillingAddressPostalCode");
                    _BillingAddressPostalCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressPostalCode");
                }
            }
        }
        private global::System.String _BillingAddressPostalCode;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BillingAddressCountryCode
        {
            get
            {
                return _BillingAddressCountryCode;
            }
            set
            {
                // The country code is not checked; an unknown code is stored the same way as a
                // known one.
                if (_BillingAddressCountryCode != value)
                {
                    ReportPropertyChanging("BillingAddressCountryCode");
                    _BillingAddressCountryCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressCountryCode");
                }
            }
        }
        private global::System.String _BillingAddressCountryCode;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> OverrideAddressValidation
        {
            get
            {
                return _OverrideAddressValidation;
            }
            set
            {
                // The property has three states: null, false and true. This class stores the flag
                // but never reads it.
                if (_OverrideAddressValidation != value)
                {
                    ReportPropertyChanging("OverrideAddressValidation");
                    // The nullable overload passes the value through unchanged, so null is a legal
                    // value.
                    _OverrideAddressValidation = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OverrideAddressValidation");
                }
            }
        }
        private Nullable<global::System.Boolean> _OverrideAddressValidation;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BankRoutingNumber
        {
            get
            {
                return _BankRoutingNumber;
            }
            set
            {
                // As a string, the routing number keeps any leading zeros and is not checked for
                // length or digits.
                if (_BankRoutingNumber != value)
                {
                    ReportPropertyChanging("BankRoutingNumber");
                    _BankRoutingNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BankRoutingNumber");
                }
            }
        }
        private global::System.String _BankRoutingNumber;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BankAccountNumber
        {
            get
            {
                return _BankAccountNumber;
            }
            set
            {
                // The account number is kept as text with no format rule in this class.
                if (_BankAccountNumber != value)
                {
                    ReportPropertyChanging("BankAccountNumber");
                    _BankAccountNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BankAccountNumber");
                }
            }
        }
        private global::System.String _BankAccountNumber;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CheckNumber
        {
            get
            {
                return _CheckNumber;
            }
            set
            {
                // The check number is a string, so non-numeric text is stored as given.
                if (_CheckNumber != value)
                {
                    ReportPropertyChanging("CheckNumber");
                    _CheckNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CheckNumber");
                }
            }
        }
        private global::System.String _CheckNumber;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CheckType
        {
            get
            {
                return _CheckType;
            }
            set
            {
                // The check type is free text; nothing here limits it to a fixed set.
                if (_CheckType != value)
                {
                    ReportPropertyChanging("CheckType");
                    _CheckType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CheckType");
                }
            }
        }
        private global::System.String _CheckType;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PersonalIDType
        {
            get
            {
                return _PersonalIDType;
            }
            set
            {
                // Nothing in this class links PersonalIDType to DriversLicenseNumber or
                // FederalTaxId; each is set and reported separately.
                if (_PersonalIDType != value)
                {
                    ReportPropertyChanging("PersonalIDType");
                    _PersonalIDType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PersonalIDType");
                }
            }
        }
        private global::System.String _PersonalIDType;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String DriversLicenseNumber
        {
            get
            {
                return _DriversLicenseNumber;
            }
            set
            {
                // The license number is stored as text without validation.
                if (_DriversLicenseNumber != value)
                {
                    ReportPropertyChanging("DriversLicenseNumber");
                    _DriversLicenseNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DriversLicenseNumber");
                }
            }
        }
        private global::System.String _DriversLicenseNumber;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String DriversLicenseState
        {
            get
            {
                return _DriversLicenseState;
            }
            set
            {
                // The state is not checked against DriversLicenseNumber or against
                // BillingAddressState.
                if (_DriversLicenseState != value)
                {
                    ReportPropertyChanging("DriversLicenseState");
                    _DriversLicenseState = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DriversLicenseState");
                }
            }
        }
        private global::System.String _DriversLicenseState;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FederalTaxId
        {
            get
            {
                return _FederalTaxId;
            }
            set
            {
                // The tax id is a nullable string with no format check here.
                if (_FederalTaxId != value)
                {
                    ReportPropertyChanging("FederalTaxId");
                    _FederalTaxId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FederalTaxId");
                }
            }
        }
        private global::System.String _FederalTaxId;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> DateOfBirth
        {
            get
            {
                return _DateOfBirth;
            }
            set
            {
                // DateTime equality compares ticks only and ignores Kind. Replacing a Local value
                // with a Utc value of the same ticks is treated as no change, and the stored Kind
                // stays as it was.
                if (_DateOfBirth != value)
                {
                    ReportPropertyChanging("DateOfBirth");
                    // The full DateTime, time of day included, is stored; nothing truncates it to
                    // a date.
                    _DateOfBirth = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DateOfBirth");
                }
            }
        }
        private Nullable<global::System.DateTime> _DateOfBirth;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PhoneNumber
        {
            get
            {
                return _PhoneNumber;
            }
            set
            {
                // The phone number is stored as given, with no normalisation of spaces or
                // punctuation.
                if (_PhoneNumber != value)
                {
                    ReportPropertyChanging("PhoneNumber");
                    _PhoneNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PhoneNumber");
                }
            }
        }
        private global::System.String _PhoneNumber;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String IPAddress
        {
            get
            {
                return _IPAddress;
            }
            set
            {
                // The address is not parsed, so IPv4 text, IPv6 text or any other string is
                // accepted.
                if (_IPAddress != value)
                {
                    ReportPropertyChanging("IPAddress");
                    _IPAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("IPAddress");
                }
            }
        }
        private global::System.String _IPAddress;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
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
                // Nothing in this class generates the order number; it holds only what the factory
                // or a caller assigns.
                if (_OrderNumber != value)
                {
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }
        private global::System.String _OrderNumber;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PayorName
        {
            get
            {
                return _PayorName;
            }
            set
            {
                // The payor name is independent of FirstName and LastName; setting one does not
                // update the others.
                if (_PayorName != value)
                {
                    ReportPropertyChanging("PayorName");
                    _PayorName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PayorName");
                }
            }
        }
        private global::System.String _PayorName;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> PaypalSelected
        {
            get
            {
                return _PaypalSelected;
            }
            set
            {
                // The flag has three states, and null differs from false. Nothing here requires
                // the PayPal token or payer id to be set when it is true.
                if (_PaypalSelected != value)
                {
                    ReportPropertyChanging("PaypalSelected");
                    _PaypalSelected = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PaypalSelected");
                }
            }
        }
        private Nullable<global::System.Boolean> _PaypalSelected;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PaypalToken
        {
            get
            {
                return _PaypalToken;
            }
            set
            {
                // The token is stored as opaque text and is never inspected.
                if (_PaypalToken != value)
                {
                    ReportPropertyChanging("PaypalToken");
                    _PaypalToken = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PaypalToken");
                }
            }
        }
        private global::System.String _PaypalToken;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PaypalPayerId
        {
            get
            {
                return _PaypalPayerId;
            }
            set
            {
                // The payer id is independent of PaypalSelected; it can be set while the flag is
                // false or null.
                if (_PaypalPayerId != value)
                {
                    ReportPropertyChanging("PaypalPayerId");
                    _PaypalPayerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PaypalPayerId");
                }
            }
        }
        private global::System.String _PaypalPayerId;

        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PaypalTransactionId
        {
            get
            {
                return _PaypalTransactionId;
            }
            set
            {
                // The transaction id is stored as text and is not checked against the other PayPal
                // fields.
                if (_PaypalTransactionId != value)
                {
                    ReportPropertyChanging("PaypalTransactionId");
                    _PaypalTransactionId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PaypalTransactionId");
                }
            }
        }
        /// <summary>
        /// The field stays null until it is assigned, and unlike the key it can be set back to
        /// null.
        /// </summary>
        private global::System.String _PaypalTransactionId;

        #endregion


        #region Navigation Properties
    
        /// <Summary>
        /// No Metadata Documentation available.
        /// </Summary>
        [XmlArrayItemAttribute(ElementName="ValidationIssueResponse", Type=typeof(ValidationIssueResponse))]
        [System.Xml.Serialization.SoapIgnore]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CreateAndSaveOrderForSimpleProductsInputShoppingCartOrderVIResponsesToValidationIssueResponse", "ValidationIssueResponse")]
        [XmlArrayAttribute("ShoppingCartOrderVIResponses")]
        public EntityCollection<ValidationIssueResponse> ShoppingCartOrderVIResponses
        {
            get
            {
                // Returns the RelationshipManager's collection for the named relationship, which
                // is created on first read and reused afterwards, so it is never null. XML
                // serialization writes it as a ShoppingCartOrderVIResponses element with one
                // ValidationIssueResponse element per entry.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ValidationIssueResponse>("Milerel.DataServices.EF.Model.Base.DataModel.CreateAndSaveOrderForSimpleProductsInputShoppingCartOrderVIResponsesToValidationIssueResponse", "ValidationIssueResponse");
            }
            set
            {
                // A null assignment is ignored and existing related responses stay attached. A
                // non-null collection is handed to the RelationshipManager as this input's
                // collection for the relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ValidationIssueResponse>("Milerel.DataServices.EF.Model.Base.DataModel.CreateAndSaveOrderForSimpleProductsInputShoppingCartOrderVIResponsesToValidationIssueResponse", "ValidationIssueResponse", value);
                }
            }
        }

        #endregion

    }
}

/*
 * Defines one Entity Framework entity that carries customer, order-batch and stored credit-card
 * profile columns as a single row, mapped to the conceptual model by attributes. Instances come
 * either from the framework when it reads rows or from the static factory, which sends every
 * argument through the public property setters. Each setter compares the incoming value with its
 * backing field. Only on a real difference does it raise the inherited changing notification,
 * validate and store the value, then raise the changed notification, so change tracking always
 * sees that pair in that order. Eight properties form a composite entity key and their setters
 * reject null; the remaining nineteen accept null.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;
    
    
    #region Entities
    
    /// <summary>
    /// NamespaceName and Name must match the entity type declared in the conceptual model, because
    /// Entity Framework pairs that model type with this CLR class through these values.
    /// IsReference=true makes DataContractSerializer write an id for each instance and a reference
    /// for later occurrences, so one object shared within a graph is serialized once.
    /// DataContractSerializer reads and writes DataMember properties through their get and set
    /// accessors, so deserialized values pass the setter checks below. Binary serialization enabled
    /// by Serializable copies the private fields directly and skips those setters.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CustomerOrderBatchCreditCardView")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class CustomerOrderBatchCreditCardView : BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new CustomerOrderBatchCreditCardView object.
        /// </summary>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="Batch">Initial value of the Batch property.</param>
        /// <param name="CustomerCreditCardProfileId">Initial value of the CustomerCreditCardProfileId property.</param>
        /// <param name="ReceiptTypeCodeString">Initial value of the ReceiptTypeCodeString property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="AllowEditProperties">Initial value of the AllowEditProperties property.</param>
        /// <param name="CCAddress1">Initial value of the CCAddress1 property.</param>
        /// <param name="CCCity">Initial value of the CCCity property.</param>
        /// <param name="CCCountryCode">Initial value of the CCCountryCode property.</param>
        /// <param name="CCExpirationDate">Initial value of the CCExpirationDate property.</param>
        /// <param name="CCIssuerNumber">Initial value of the CCIssuerNumber property.</param>
        /// <param name="CCName">Initial value of the CCName property.</param>
        /// <param name="CCPostalCode">Initial value of the CCPostalCode property.</param>
        /// <param name="CCReference">Initial value of the CCReference property.</param>
        /// <param name="CCStartDate">Initial value of the CCStartDate property.</param>
        /// <param name="CCState">Initial value of the CCState property.</param>
        /// <param name="CreditCardType">Initial value of the CreditCardType property.</param>
        /// <param name="ExpDate">Initial value of the ExpDate property.</param>
        /// <param name="MerchantId">Initial value of the MerchantId property.</param>
        /// <param name="PartialCCAccountNumber">Initial value of the PartialCCAccountNumber property.</param>
        /// <param name="PaymentHandlerString">Initial value of the PaymentHandlerString property.</param>
        /// <param name="ProfileDate">Initial value of the ProfileDate property.</param>
        /// <param name="ReceiptTypeDescription">Initial value of the ReceiptTypeDescription property.</param>
        /// <param name="UsedInOrder">Initial value of the UsedInOrder property.</param>
        public static CustomerOrderBatchCreditCardView CreateCustomerOrderBatchCreditCardView(global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String Batch, global::System.Int64 CustomerCreditCardProfileId, global::System.String ReceiptTypeCodeString, global::System.String CurrencyCode, global::System.String AllowEditProperties, global::System.String CCAddress1, global::System.String CCCity, global::System.String CCCountryCode, global::System.DateTime CCExpirationDate, global::System.Decimal CCIssuerNumber, global::System.String CCName, global::System.String CCPostalCode, global::System.String CCReference, global::System.DateTime CCStartDate, global::System.String CCState, global::System.String CreditCardType, global::System.String ExpDate, global::System.String MerchantId, global::System.String PartialCCAccountNumber, global::System.String PaymentHandlerString, global::System.DateTime ProfileDate, global::System.String ReceiptTypeDescription, global::System.Boolean UsedInOrder)
        {
            // The new object's string fields start null, its Int32 and Int64 fields start at zero,
            // and its nullable fields start without a value. The assignments below run through the
            // setters, so they get the same validation and notifications as any later edit, except
            // where the argument equals that starting value and the setter does nothing.
            CustomerOrderBatchCreditCardView customerOrderBatchCreditCardView = new CustomerOrderBatchCreditCardView();
            // Because _OrganizationId starts null, passing null here makes the setter's inequality
            // test false, so SetValidValue never runs and no exception is raised. The property
            // simply stays null. The same holds for every key string in this factory.
            customerOrderBatchCreditCardView.OrganizationId = OrganizationId;
            customerOrderBatchCreditCardView.OrganizationUnitId = OrganizationUnitId;
            customerOrderBatchCreditCardView.MasterCustomerId = MasterCustomerId;
            // If 0 is passed, it equals the field's starting value, so no notification is raised
            // and the field keeps 0. Any other value, for example 3, differs from 0, raises the
            // changing and changed pair, and is stored.
            customerOrderBatchCreditCardView.SubCustomerId = SubCustomerId;
            customerOrderBatchCreditCardView.Batch = Batch;
            // As with SubCustomerId, an argument of 0L leaves the setter silent, while any other
            // Int64 value is reported and stored.
            customerOrderBatchCreditCardView.CustomerCreditCardProfileId = CustomerCreditCardProfileId;
            customerOrderBatchCreditCardView.ReceiptTypeCodeString = ReceiptTypeCodeString;
            customerOrderBatchCreditCardView.CurrencyCode = CurrencyCode;
            // Nullable string properties accept null from here on, and null is also their starting
            // value, so a null argument produces no notification.
            customerOrderBatchCreditCardView.AllowEditProperties = AllowEditProperties;
            customerOrderBatchCreditCardView.CCAddress1 = CCAddress1;
            customerOrderBatchCreditCardView.CCCity = CCCity;
            customerOrderBatchCreditCardView.CCCountryCode = CCCountryCode;
            // The parameter is a plain DateTime, so C# wraps it in a Nullable<DateTime> that has a
            // value. This factory therefore never leaves CCExpirationDate empty. Passing
            // default(DateTime) stores DateTime.MinValue rather than null.
            customerOrderBatchCreditCardView.CCExpirationDate = CCExpirationDate;
            // The decimal argument is likewise always wrapped with a value. Even 0m differs from
            // the field's empty starting state, so it is reported and stored as 0.
            customerOrderBatchCreditCardView.CCIssuerNumber = CCIssuerNumber;
            customerOrderBatchCreditCardView.CCName = CCName;
            customerOrderBatchCreditCardView.CCPostalCode = CCPostalCode;
            customerOrderBatchCreditCardView.CCReference = CCReference;
            customerOrderBatchCreditCardView.CCStartDate = CCStartDate;
            customerOrderBatchCreditCardView.CCState = CCState;
            customerOrderBatchCreditCardView.CreditCardType = CreditCardType;
            // ExpDate is a separate string column. Setting it does not touch CCExpirationDate, and
            // the two are never reconciled here.
            customerOrderBatchCreditCardView.ExpDate = ExpDate;
            customerOrderBatchCreditCardView.MerchantId = MerchantId;
            customerOrderBatchCreditCardView.PartialCCAccountNumber = PartialCCAccountNumber;
            customerOrderBatchCreditCardView.PaymentHandlerString = PaymentHandlerString;
            // The DateTime argument is wrapped as with CCExpirationDate, so ProfileDate always
            // holds a value after the factory.
            customerOrderBatchCreditCardView.ProfileDate = ProfileDate;
            customerOrderBatchCreditCardView.ReceiptTypeDescription = ReceiptTypeDescription;
            // Passing false still counts as a change, because an empty Nullable<bool> compares
            // unequal to false. UsedInOrder therefore ends as false, not empty.
            customerOrderBatchCreditCardView.UsedInOrder = UsedInOrder;
            // The object is returned without being added to any context by this method.
            return customerOrderBatchCreditCardView;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// EntityKeyProperty=true marks OrganizationId as one of the eight members of the composite
        /// key. IsNullable=false agrees with the false passed to SetValidValue in its setter.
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
                // String != compares content with ordinal rules, so assigning an equal string held
                // in another instance raises nothing and keeps the existing reference.
                if (_OrganizationId != value)
                {
                    // The changing notification precedes the write so the tracker can still read
                    // the old value. The changed notification follows the write so it sees the new
                    // one.
                    ReportPropertyChanging("OrganizationId");
                    // With isNullable false, SetValidValue throws ConstraintException for null.
                    // That happens after the changing notification has already been raised and
                    // before the field is written, so the old value is kept.
                    _OrganizationId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrganizationId");
                }
            }
        }
        /// <summary>
        /// Backing field that starts null. The setter's null check only runs when a different value
        /// is assigned.
        /// </summary>
        private global::System.String _OrganizationId;
        
        /// <summary>
        /// Second key member; it follows the same non-null rule and notification order as
        /// OrganizationId.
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
        /// Third key member, with the same null rejection on a real change.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId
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
                    _MasterCustomerId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
        
        /// <summary>
        /// Int32 key member. A value type cannot be null, so the attribute's IsNullable=false needs
        /// no runtime check.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    // The value-type overload of SetValidValue returns its argument as given, so
                    // this line only matches the pattern of the other setters.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.Int32 _SubCustomerId;
        
        /// <summary>
        /// Fifth key member, stored as a string; its setter rejects null on change.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String Batch
        {
            get
            {
                return _Batch;
            }
            set
            {
                if (_Batch != value)
                {
                    ReportPropertyChanging("Batch");
                    _Batch = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("Batch");
                }
            }
        }
        private global::System.String _Batch;
        
        /// <summary>
        /// Int64 key member. As with SubCustomerId, equality with the current value suppresses
        /// notification.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 CustomerCreditCardProfileId
        {
            get
            {
                return _CustomerCreditCardProfileId;
            }
            set
            {
                if (_CustomerCreditCardProfileId != value)
                {
                    ReportPropertyChanging("CustomerCreditCardProfileId");
                    _CustomerCreditCardProfileId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerCreditCardProfileId");
                }
            }
        }
        private global::System.Int64 _CustomerCreditCardProfileId;
        
        /// <summary>
        /// Seventh key member, a string code that is part of the key rather than a free
        /// description.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String ReceiptTypeCodeString
        {
            get
            {
                return _ReceiptTypeCodeString;
            }
            set
            {
                if (_ReceiptTypeCodeString != value)
                {
                    ReportPropertyChanging("ReceiptTypeCodeString");
                    _ReceiptTypeCodeString = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("ReceiptTypeCodeString");
                }
            }
        }
        private global::System.String _ReceiptTypeCodeString;
        
        /// <summary>
        /// Last of the eight key members. Together with the seven above, it identifies an instance
        /// in the object state manager.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    _CurrencyCode = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;
        
        /// <summary>
        /// First non-key property. IsNullable=true here matches the true passed to SetValidValue,
        /// so null is stored like any other value.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AllowEditProperties
        {
            get
            {
                return _AllowEditProperties;
            }
            set
            {
                if (_AllowEditProperties != value)
                {
                    ReportPropertyChanging("AllowEditProperties");
                    // With isNullable true, a null value passes through unchanged instead of
                    // throwing.
                    _AllowEditProperties = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AllowEditProperties");
                }
            }
        }
        private global::System.String _AllowEditProperties;
        
        /// <summary>
        /// Nullable string column; it follows the same pattern as AllowEditProperties.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CCAddress1
        {
            get
            {
                return _CCAddress1;
            }
            set
            {
                if (_CCAddress1 != value)
                {
                    ReportPropertyChanging("CCAddress1");
                    _CCAddress1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CCAddress1");
                }
            }
        }
        private global::System.String _CCAddress1;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CCCity
        {
            get
            {
                return _CCCity;
            }
            set
            {
                if (_CCCity != value)
                {
                    ReportPropertyChanging("CCCity");
                    _CCCity = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CCCity");
                }
            }
        }
        private global::System.String _CCCity;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CCCountryCode
        {
            get
            {
                return _CCCountryCode;
            }
            set
            {
                if (_CCCountryCode != value)
                {
                    ReportPropertyChanging("CCCountryCode");
                    _CCCountryCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CCCountryCode");
                }
            }
        }
        private global::System.String _CCCountryCode;
        
        /// <summary>
        /// Nullable DateTime column; the factory always fills it, but later assignments may clear
        /// it.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> CCExpirationDate
        {
            get
            {
                return _CCExpirationDate;
            }
            set
            {
                // Lifted != treats two empty values as equal, an empty value and a date as
                // different, and two dates as equal when their Ticks match. Clearing an already
                // empty value is silent, and changing 1 Jan to 2 Jan is reported.
                if (_CCExpirationDate != value)
                {
                    ReportPropertyChanging("CCExpirationDate");
                    // The Nullable overload of SetValidValue returns the value as given, including
                    // null.
                    _CCExpirationDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CCExpirationDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _CCExpirationDate;
        
        /// <summary>
        /// Nullable decimal column stored as a number, not a string.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> CCIssuerNumber
        {
            get
            {
                return _CCIssuerNumber;
            }
            set
            {
                // Decimal equality ignores scale, so 1.0m and 1.00m compare equal. Assigning 1.00m
                // over a stored 1.0m raises nothing and keeps 1.0m.
                if (_CCIssuerNumber != value)
                {
                    ReportPropertyChanging("CCIssuerNumber");
                    _CCIssuerNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CCIssuerNumber");
                }
            }
        }
        private Nullable<global::System.Decimal> _CCIssuerNumber;
        
        /// <summary>
        /// Nullable string column; its setter behaves like CCAddress1.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CCName
        {
            get
            {
                return _CCName;
            }
            set
            {
                if (_CCName != value)
                {
                    ReportPropertyChanging("CCName");
                    _CCName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CCName");
                }
            }
        }
        private global::System.String _CCName;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CCPostalCode
        {
            get
            {
                return _CCPostalCode;
            }
            set
            {
                if (_CCPostalCode != value)
                {
                    ReportPropertyChanging("CCPostalCode");
                    _CCPostalCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CCPostalCode");
                }
            }
        }
        private global::System.String _CCPostalCode;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CCReference
        {
            get
            {
                return _CCReference;
            }
            set
            {
                if (_CCReference != value)
                {
                    ReportPropertyChanging("CCReference");
                    _CCReference = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CCReference");
                }
            }
        }
        private global::System.String _CCReference;
        
        /// <summary>
        /// Nullable DateTime column with the same comparison rules as CCExpirationDate.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> CCStartDate
        {
            get
            {
                return _CCStartDate;
            }
            set
            {
                if (_CCStartDate != value)
                {
                    ReportPropertyChanging("CCStartDate");
                    _CCStartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CCStartDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _CCStartDate;
        
        /// <summary>
        /// Nullable string column; null and any string are accepted.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CCState
        {
            get
            {
                return _CCState;
            }
            set
            {
                if (_CCState != value)
                {
                    ReportPropertyChanging("CCState");
                    _CCState = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CCState");
                }
            }
        }
        private global::System.String _CCState;
        
        /// <summary>
        /// The card type is kept as free text; nothing here restricts it to a set of values.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CreditCardType
        {
            get
            {
                return _CreditCardType;
            }
            set
            {
                if (_CreditCardType != value)
                {
                    ReportPropertyChanging("CreditCardType");
                    _CreditCardType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CreditCardType");
                }
            }
        }
        private global::System.String _CreditCardType;
        
        /// <summary>
        /// String column with no parsing or format check, independent of the DateTime expiration
        /// column.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ExpDate
        {
            get
            {
                return _ExpDate;
            }
            set
            {
                if (_ExpDate != value)
                {
                    ReportPropertyChanging("ExpDate");
                    _ExpDate = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ExpDate");
                }
            }
        }
        private global::System.String _ExpDate;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MerchantId
        {
            get
            {
                return _MerchantId;
            }
            set
            {
                if (_MerchantId != value)
                {
                    ReportPropertyChanging("MerchantId");
                    _MerchantId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MerchantId");
                }
            }
        }
        private global::System.String _MerchantId;
        
        /// <summary>
        /// Nullable string column; its content is stored exactly as assigned.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PartialCCAccountNumber
        {
            get
            {
                return _PartialCCAccountNumber;
            }
            set
            {
                if (_PartialCCAccountNumber != value)
                {
                    ReportPropertyChanging("PartialCCAccountNumber");
                    _PartialCCAccountNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PartialCCAccountNumber");
                }
            }
        }
        private global::System.String _PartialCCAccountNumber;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PaymentHandlerString
        {
            get
            {
                return _PaymentHandlerString;
            }
            set
            {
                if (_PaymentHandlerString != value)
                {
                    ReportPropertyChanging("PaymentHandlerString");
                    _PaymentHandlerString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PaymentHandlerString");
                }
            }
        }
        private global::System.String _PaymentHandlerString;
        
        /// <summary>
        /// Nullable DateTime column; the factory always gives it a value.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> ProfileDate
        {
            get
            {
                return _ProfileDate;
            }
            set
            {
                if (_ProfileDate != value)
                {
                    ReportPropertyChanging("ProfileDate");
                    _ProfileDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProfileDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _ProfileDate;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ReceiptTypeDescription
        {
            get
            {
                return _ReceiptTypeDescription;
            }
            set
            {
                if (_ReceiptTypeDescription != value)
                {
                    ReportPropertyChanging("ReceiptTypeDescription");
                    _ReceiptTypeDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReceiptTypeDescription");
                }
            }
        }
        private global::System.String _ReceiptTypeDescription;
        
        /// <summary>
        /// Three-state column: empty, true or false.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> UsedInOrder
        {
            get
            {
                return _UsedInOrder;
            }
            set
            {
                // Going from empty to false, or from true to empty, counts as a change. Assigning
                // true over true does not.
                if (_UsedInOrder != value)
                {
                    ReportPropertyChanging("UsedInOrder");
                    // The nullable overload passes null through, so clearing the flag is stored as
                    // empty, not as false.
                    _UsedInOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UsedInOrder");
                }
            }
        }
        /// <summary>
        /// Backing field that starts empty. Binary serialization copies it directly, bypassing the
        /// setter above.
        /// </summary>
        private Nullable<global::System.Boolean> _UsedInOrder;

        #endregion

    
    }
    
    #endregion

    
}

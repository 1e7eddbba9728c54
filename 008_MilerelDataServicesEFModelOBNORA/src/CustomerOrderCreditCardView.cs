/*
 * Defines an Entity Framework entity type bound to the CustomerOrderCreditCardView entity of the
 * conceptual model. It holds twenty-five scalar properties, each backed by a private field of the
 * same type. The static factory builds an instance by assigning every property through its public
 * setter, so new objects get the same checks and notifications as later edits. Each setter does
 * nothing when the new value equals the field; otherwise it calls the inherited
 * ReportPropertyChanging, stores the value returned by StructuralObject.SetValidValue, then calls
 * ReportPropertyChanged. Five properties are marked as entity key members and declared
 * non-nullable; every other one accepts null.
 */
using System;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// EdmEntityTypeAttribute ties this class to the model entity by the namespace and name given
    /// here, so both strings must match the model exactly for the mapping to resolve. DataContract
    /// with IsReference=true makes DataContractSerializer write a shared instance once and refer
    /// back to it afterwards. Only the properties marked DataMember below are part of that
    /// contract.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CustomerOrderCreditCardView")]
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public class CustomerOrderCreditCardView : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CustomerOrderCreditCardView object.
        /// </summary>
        /// <param name="organizationId">Initial value of the OrganizationId property.</param>
        /// <param name="organizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="customerCreditCardProfileId">Initial value of the CustomerCreditCardProfileId property.</param>
        /// <param name="allowEditProperties">Initial value of the AllowEditProperties property.</param>
        /// <param name="cCAddress1">Initial value of the CCAddress1 property.</param>
        /// <param name="cCCity">Initial value of the CCCity property.</param>
        /// <param name="cCCountryCode">Initial value of the CCCountryCode property.</param>
        /// <param name="cCExpirationDate">Initial value of the CCExpirationDate property.</param>
        /// <param name="cCIssuerNumber">Initial value of the CCIssuerNumber property.</param>
        /// <param name="cCName">Initial value of the CCName property.</param>
        /// <param name="cCPostalCode">Initial value of the CCPostalCode property.</param>
        /// <param name="cCReference">Initial value of the CCReference property.</param>
        /// <param name="cCStartDate">Initial value of the CCStartDate property.</param>
        /// <param name="cCState">Initial value of the CCState property.</param>
        /// <param name="creditCardType">Initial value of the CreditCardType property.</param>
        /// <param name="merchantId">Initial value of the MerchantId property.</param>
        /// <param name="partialCCAccountNumber">Initial value of the PartialCCAccountNumber property.</param>
        /// <param name="paymentHandlerString">Initial value of the PaymentHandlerString property.</param>
        /// <param name="profileDate">Initial value of the ProfileDate property.</param>
        /// <param name="receiptTypeCodeString">Initial value of the ReceiptTypeCodeString property.</param>
        /// <param name="receiptTypeDescription">Initial value of the ReceiptTypeDescription property.</param>
        /// <param name="usedInOrder">Initial value of the UsedInOrder property.</param>
        /// <param name="validFlag">Initial value of the ValidFlag property.</param>
        public static CustomerOrderCreditCardView CreateCustomerOrderCreditCardView(global::System.String organizationId, global::System.String organizationUnitId, global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.Int64 customerCreditCardProfileId, global::System.String allowEditProperties, global::System.String cCAddress1, global::System.String cCCity, global::System.String cCCountryCode, global::System.DateTime cCExpirationDate, global::System.Int32 cCIssuerNumber, global::System.String cCName, global::System.String cCPostalCode, global::System.String cCReference, global::System.DateTime cCStartDate, global::System.String cCState, global::System.String creditCardType, global::System.String merchantId, global::System.String partialCCAccountNumber, global::System.String paymentHandlerString, global::System.DateTime profileDate, global::System.String receiptTypeCodeString, global::System.String receiptTypeDescription, global::System.Boolean usedInOrder, global::System.Boolean validFlag)
        {
            // Every value is assigned through the property setters rather than the fields, so each
            // one goes through SetValidValue and the change notifications. The DateTime, Int32 and
            // Boolean arguments convert implicitly to the nullable types of CCExpirationDate,
            // CCIssuerNumber, CCStartDate, ProfileDate, UsedInOrder and ValidFlag. An object built
            // here therefore always has values in those six; to leave one empty, set it to null
            // after creation.
            CustomerOrderCreditCardView customerOrderCreditCardView = new CustomerOrderCreditCardView();
            // The new object's string fields start as null, so a null argument for this or either
            // other key string makes the setter's inequality test false. SetValidValue is then
            // never reached, no exception is thrown, and the property simply stays null.
            customerOrderCreditCardView.OrganizationId = organizationId;
            customerOrderCreditCardView.OrganizationUnitId = organizationUnitId;
            customerOrderCreditCardView.MasterCustomerId = masterCustomerId;
            // An argument of 0 equals the Int32 field's default, so the setter returns early and
            // reports nothing; the property still reads 0 afterwards. A 0 profile id on the next
            // line behaves the same way.
            customerOrderCreditCardView.SubCustomerId = subCustomerId;
            customerOrderCreditCardView.CustomerCreditCardProfileId = customerCreditCardProfileId;
            customerOrderCreditCardView.AllowEditProperties = allowEditProperties;
            customerOrderCreditCardView.CCAddress1 = cCAddress1;
            customerOrderCreditCardView.CCCity = cCCity;
            customerOrderCreditCardView.CCCountryCode = cCCountryCode;
            // Worked case: a date passed here is stored as a DateTime? with HasValue true; this
            // method offers no way to store null in it.
            customerOrderCreditCardView.CCExpirationDate = cCExpirationDate;
            customerOrderCreditCardView.CCIssuerNumber = cCIssuerNumber;
            customerOrderCreditCardView.CCName = cCName;
            customerOrderCreditCardView.CCPostalCode = cCPostalCode;
            customerOrderCreditCardView.CCReference = cCReference;
            customerOrderCreditCardView.CCStartDate = cCStartDate;
            customerOrderCreditCardView.CCState = cCState;
            customerOrderCreditCardView.CreditCardType = creditCardType;
            customerOrderCreditCardView.MerchantId = merchantId;
            customerOrderCreditCardView.PartialCCAccountNumber = partialCCAccountNumber;
            customerOrderCreditCardView.PaymentHandlerString = paymentHandlerString;
            customerOrderCreditCardView.ProfileDate = profileDate;
            customerOrderCreditCardView.ReceiptTypeCodeString = receiptTypeCodeString;
            customerOrderCreditCardView.ReceiptTypeDescription = receiptTypeDescription;
            customerOrderCreditCardView.UsedInOrder = usedInOrder;
            customerOrderCreditCardView.ValidFlag = validFlag;
            // The object is only built and returned; this method does not add it to any context or
            // collection, so attaching it is left to the caller.
            return customerOrderCreditCardView;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// There are no comments for OrganizationId in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                // String inequality compares contents, not references, so assigning an equal
                // string from another instance changes nothing and raises no notification.
                // Example: field "A" and value "A" give false, and the body is skipped.
                if (_OrganizationId != value)
                {
                    // Called before the write, while the field still holds the old value, so
                    // anything listening can still read the value being replaced.
                    this.ReportPropertyChanging("OrganizationId");
                    // Passing false marks the value as non-nullable: SetValidValue throws a
                    // ConstraintException for null and returns any other string unchanged. Because
                    // ReportPropertyChanging has already run by then, a null assignment leaves the
                    // field as it was and ReportPropertyChanged is skipped.
                    _OrganizationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // Called only after the field holds the new value, closing the pair opened by
                    // ReportPropertyChanging. The name string must match the property name
                    // exactly.
                    this.ReportPropertyChanged("OrganizationId");
                }
            }
        }
        /// <summary>
        /// Backing field for the first key member. Together with OrganizationUnitId,
        /// MasterCustomerId, SubCustomerId and CustomerCreditCardProfileId it forms the composite
        /// key that identifies an instance.
        /// </summary>
        private global::System.String _OrganizationId;
        
        /// <summary>
        /// There are no comments for OrganizationUnitId in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrganizationUnitId
        {
            get
            {
                return _OrganizationUnitId;
            }
            set
            {
                // Same rule as OrganizationId. The attribute's IsNullable=false and the false
                // passed to SetValidValue below go together, so if this property's nullability
                // changes, both must change together.
                if (_OrganizationUnitId != value)
                {
                    this.ReportPropertyChanging("OrganizationUnitId");
                    _OrganizationUnitId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }
        private global::System.String _OrganizationUnitId;
        
        /// <summary>
        /// There are no comments for MasterCustomerId in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // The string comparison is ordinal and case-sensitive, so a value that differs
                // only in letter case counts as a change and is reported.
                if (_MasterCustomerId != value)
                {
                    this.ReportPropertyChanging("MasterCustomerId");
                    // A null here throws only when the field currently holds a non-null value,
                    // since equal values never reach this call.
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
        
        /// <summary>
        /// There are no comments for SubCustomerId in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int32 SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Int32 values compare directly and cannot be null, so the only branch is equal
                // versus different.
                if (_SubCustomerId != value)
                {
                    this.ReportPropertyChanging("SubCustomerId");
                    // The single-argument overload for a value type takes no nullability flag and
                    // returns the value unchanged.
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        /// <summary>
        /// Key member stored as Int32; it reads 0 until a different value is assigned.
        /// </summary>
        private global::System.Int32 _SubCustomerId;
        
        /// <summary>
        /// There are no comments for CustomerCreditCardProfileId in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int64 CustomerCreditCardProfileId
        {
            get
            {
                return _CustomerCreditCardProfileId;
            }
            set
            {
                // Int64 key member; on a new object, a value of 0 matches the field's default and
                // is ignored by this test.
                if (_CustomerCreditCardProfileId != value)
                {
                    this.ReportPropertyChanging("CustomerCreditCardProfileId");
                    // Same pass-through overload as SubCustomerId, here for Int64.
                    _CustomerCreditCardProfileId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("CustomerCreditCardProfileId");
                }
            }
        }
        private global::System.Int64 _CustomerCreditCardProfileId;
        
        /// <summary>
        /// There are no comments for AllowEditProperties in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AllowEditProperties
        {
            get
            {
                return _AllowEditProperties;
            }
            set
            {
                // From this property on, every property is non-key and nullable, matching
                // EntityKeyProperty=false and IsNullable=true in the attributes.
                if (_AllowEditProperties != value)
                {
                    this.ReportPropertyChanging("AllowEditProperties");
                    // Passing true lets SetValidValue accept null, so assigning null clears the
                    // property and raises both notifications when the field held text.
                    _AllowEditProperties = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("AllowEditProperties");
                }
            }
        }
        private global::System.String _AllowEditProperties;
        
        /// <summary>
        /// There are no comments for CCAddress1 in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CCAddress1
        {
            get
            {
                return _CCAddress1;
            }
            set
            {
                // An empty string and null are different values here: going from "" to null passes
                // the inequality test and is reported, as for every nullable string in this class.
                if (_CCAddress1 != value)
                {
                    this.ReportPropertyChanging("CCAddress1");
                    _CCAddress1 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CCAddress1");
                }
            }
        }
        private global::System.String _CCAddress1;
        
        /// <summary>
        /// There are no comments for CCCity in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("CCCity");
                    // No length or content rule is applied; any string, including null, is stored
                    // exactly as given.
                    _CCCity = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CCCity");
                }
            }
        }
        private global::System.String _CCCity;
        
        /// <summary>
        /// There are no comments for CCCountryCode in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("CCCountryCode");
                    // Stored as free text; nothing in this setter checks its length or characters.
                    _CCCountryCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CCCountryCode");
                }
            }
        }
        private global::System.String _CCCountryCode;
        
        /// <summary>
        /// There are no comments for CCExpirationDate in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> CCExpirationDate
        {
            get
            {
                return _CCExpirationDate;
            }
            set
            {
                // This is the lifted operator on DateTime?: two nulls are equal, null and a date
                // are unequal, and two dates compare by ticks. Clearing a set date, or setting one
                // on a cleared property, therefore raises both notifications, while dates with
                // equal ticks but a different Kind count as equal and are skipped.
                if (_CCExpirationDate != value)
                {
                    this.ReportPropertyChanging("CCExpirationDate");
                    // The Nullable<DateTime> overload takes no flag and returns the value
                    // unchanged, null included.
                    _CCExpirationDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("CCExpirationDate");
                }
            }
        }
        /// <summary>
        /// Nullable even though the factory takes a plain DateTime, so the property can become null
        /// later through an explicit assignment.
        /// </summary>
        private Nullable<global::System.DateTime> _CCExpirationDate;
        
        /// <summary>
        /// There are no comments for CCIssuerNumber in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> CCIssuerNumber
        {
            get
            {
                return _CCIssuerNumber;
            }
            set
            {
                // Lifted Int32? comparison: null versus 0 counts as a change, so null and 0 are
                // distinct states for this property.
                if (_CCIssuerNumber != value)
                {
                    this.ReportPropertyChanging("CCIssuerNumber");
                    // Returns the value unchanged; no range check is applied to the number.
                    _CCIssuerNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("CCIssuerNumber");
                }
            }
        }
        private Nullable<global::System.Int32> _CCIssuerNumber;
        
        /// <summary>
        /// There are no comments for CCName in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("CCName");
                    // Null is accepted, and nothing is trimmed, so leading or trailing spaces are
                    // kept and make a value distinct.
                    _CCName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CCName");
                }
            }
        }
        private global::System.String _CCName;
        
        /// <summary>
        /// There are no comments for CCPostalCode in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("CCPostalCode");
                    // Stored as given; no format is checked.
                    _CCPostalCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CCPostalCode");
                }
            }
        }
        private global::System.String _CCPostalCode;
        
        /// <summary>
        /// There are no comments for CCReference in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("CCReference");
                    // Nullable string stored unchanged through the same equality-guarded path.
                    _CCReference = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CCReference");
                }
            }
        }
        private global::System.String _CCReference;
        
        /// <summary>
        /// There are no comments for CCStartDate in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> CCStartDate
        {
            get
            {
                return _CCStartDate;
            }
            set
            {
                // Same lifted comparison as CCExpirationDate. Each date property is checked on its
                // own, and this class sets no order between CCStartDate and CCExpirationDate.
                if (_CCStartDate != value)
                {
                    this.ReportPropertyChanging("CCStartDate");
                    _CCStartDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("CCStartDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _CCStartDate;
        
        /// <summary>
        /// There are no comments for CCState in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("CCState");
                    // Stored as free text; no list of allowed values is consulted.
                    _CCState = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CCState");
                }
            }
        }
        private global::System.String _CCState;
        
        /// <summary>
        /// There are no comments for CreditCardType in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("CreditCardType");
                    // Held as a plain string; no set of allowed card types is checked here.
                    _CreditCardType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CreditCardType");
                }
            }
        }
        private global::System.String _CreditCardType;
        
        /// <summary>
        /// There are no comments for MerchantId in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("MerchantId");
                    // Nullable string, stored unchanged once it differs from the current value.
                    _MerchantId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MerchantId");
                }
            }
        }
        private global::System.String _MerchantId;
        
        /// <summary>
        /// There are no comments for PartialCCAccountNumber in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("PartialCCAccountNumber");
                    // Stored exactly as given; this setter does not mask, shorten or inspect the
                    // string.
                    _PartialCCAccountNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PartialCCAccountNumber");
                }
            }
        }
        private global::System.String _PartialCCAccountNumber;
        
        /// <summary>
        /// There are no comments for PaymentHandlerString in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("PaymentHandlerString");
                    // Kept as a string; this class does not convert it to any other type.
                    _PaymentHandlerString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PaymentHandlerString");
                }
            }
        }
        private global::System.String _PaymentHandlerString;
        
        /// <summary>
        /// There are no comments for ProfileDate in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> ProfileDate
        {
            get
            {
                return _ProfileDate;
            }
            set
            {
                // Same DateTime? rules as the other dates: null and a date differ, and equal ticks
                // compare equal.
                if (_ProfileDate != value)
                {
                    this.ReportPropertyChanging("ProfileDate");
                    _ProfileDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ProfileDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _ProfileDate;
        
        /// <summary>
        /// There are no comments for ReceiptTypeCodeString in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("ReceiptTypeCodeString");
                    // Kept as a string; no conversion to or from another code type happens in this
                    // class.
                    _ReceiptTypeCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ReceiptTypeCodeString");
                }
            }
        }
        private global::System.String _ReceiptTypeCodeString;
        
        /// <summary>
        /// There are no comments for ReceiptTypeDescription in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("ReceiptTypeDescription");
                    // Nullable string with no length limit applied in this setter.
                    _ReceiptTypeDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ReceiptTypeDescription");
                }
            }
        }
        private global::System.String _ReceiptTypeDescription;
        
        /// <summary>
        /// There are no comments for UsedInOrder in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> UsedInOrder
        {
            get
            {
                return _UsedInOrder;
            }
            set
            {
                // The lifted bool? comparison gives three distinct states, null, false and true,
                // and a move between any two of them is reported. Example: null to false counts as
                // a change even though neither value is true.
                if (_UsedInOrder != value)
                {
                    this.ReportPropertyChanging("UsedInOrder");
                    // Returns the nullable value unchanged, null included.
                    _UsedInOrder = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("UsedInOrder");
                }
            }
        }
        private Nullable<global::System.Boolean> _UsedInOrder;
        
        /// <summary>
        /// There are no comments for ValidFlag in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> ValidFlag
        {
            get
            {
                return _ValidFlag;
            }
            set
            {
                // Same three-state comparison as UsedInOrder.
                if (_ValidFlag != value)
                {
                    this.ReportPropertyChanging("ValidFlag");
                    _ValidFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ValidFlag");
                }
            }
        }
        /// <summary>
        /// Last backing field. An instance created by the factory starts with a value here; null
        /// appears only through a later assignment.
        /// </summary>
        private Nullable<global::System.Boolean> _ValidFlag;

        #endregion

    }
}

/*
 * Models one order line as an Entity Framework entity: a two-part key made of OrderNumber and
 * OrderLineNumber, many nullable scalar columns for shipping, product, pricing, balance and
 * payment data, and a link to an OrderMasterInfo parent. CreateOrderDetailInfo fills a new
 * instance through the public setters, so building an entity takes the same path as editing one.
 * Each scalar setter returns early when the value is unchanged; otherwise it calls a Changing
 * hook, reports the change, writes the field, reports completion and calls a Changed hook, in that
 * order. The parent link has no field of its own and is read and written through the relationship
 * manager.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OrderDetailInfo")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class OrderDetailInfo : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new OrderDetailInfo object.
        /// </summary>
        /// <param name="orderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="orderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="shipMasterCustomerId">Initial value of the ShipMasterCustomerId property.</param>
        /// <param name="shipSubCustomerId">Initial value of the ShipSubCustomerId property.</param>
        /// <param name="shipAddressId">Initial value of the ShipAddressId property.</param>
        /// <param name="shipAddressTypeCode">Initial value of the ShipAddressTypeCode property.</param>
        /// <param name="shipViaCode">Initial value of the ShipViaCode property.</param>
        /// <param name="parentProduct">Initial value of the ParentProduct property.</param>
        /// <param name="productCode">Initial value of the ProductCode property.</param>
        /// <param name="productDescription">Initial value of the ProductDescription property.</param>
        /// <param name="productId">Initial value of the ProductId property.</param>
        /// <param name="productTypeCode">Initial value of the ProductTypeCode property.</param>
        /// <param name="rateCode">Initial value of the RateCode property.</param>
        /// <param name="rateStructureQualificationMode">Initial value of the RateStructureQualificationMode property.</param>
        /// <param name="baseTotalAmount">Initial value of the BaseTotalAmount property.</param>
        /// <param name="baseTaxAmount">Initial value of the BaseTaxAmount property.</param>
        /// <param name="baseShipTaxAmount">Initial value of the BaseShipTaxAmount property.</param>
        /// <param name="baseShipAmount">Initial value of the BaseShipAmount property.</param>
        /// <param name="baseSalesTaxAmount">Initial value of the BaseSalesTaxAmount property.</param>
        /// <param name="lineStatusCode">Initial value of the LineStatusCode property.</param>
        /// <param name="lineBalanceAmount">Initial value of the LineBalanceAmount property.</param>
        /// <param name="orderDate">Initial value of the OrderDate property.</param>
        /// <param name="orderQuantity">Initial value of the OrderQuantity property.</param>
        /// <param name="organizationId">Initial value of the OrganizationId property.</param>
        /// <param name="organizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="paidAmount">Initial value of the PaidAmount property.</param>
        /// <param name="subsystem">Initial value of the Subsystem property.</param>
        /// <param name="currentBalanceDuebySchedule">Initial value of the CurrentBalanceDuebySchedule property.</param>
        /// <param name="totalFinalBalance">Initial value of the TotalFinalBalance property.</param>
        /// <param name="relatedLineNumber">Initial value of the RelatedLineNumber property.</param>
        /// <param name="lineLevel">Initial value of the LineLevel property.</param>
        /// <param name="currencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="currencySymbol">Initial value of the CurrencySymbol property.</param>
        /// <param name="productUrl">Initial value of the ProductUrl property.</param>
        /// <param name="shortName">Initial value of the ShortName property.</param>
        /// <param name="fulfillStatusCodeString">Initial value of the FulfillStatusCodeString property.</param>
        /// <param name="actualTotalAmount">Initial value of the ActualTotalAmount property.</param>
        /// <param name="auditEnabledSubscriptionProductId">Initial value of the AuditEnabledSubscriptionProductId property.</param>
        /// <param name="eligibleForPaypalPaymentOption">Initial value of the EligibleForPaypalPaymentOption property.</param>
        /// <param name="allowPaymentFlag">Initial value of the AllowPaymentFlag property.</param>
        /// <param name="description">Initial value of the Description property.</param>
        public static OrderDetailInfo CreateOrderDetailInfo(global::System.String orderNumber, global::System.Int32 orderLineNumber, global::System.String shipMasterCustomerId, global::System.Int32 shipSubCustomerId, global::System.Int64 shipAddressId, global::System.String shipAddressTypeCode, global::System.String shipViaCode, global::System.String parentProduct, global::System.String productCode, global::System.String productDescription, global::System.Int64 productId, global::System.String productTypeCode, global::System.String rateCode, global::System.String rateStructureQualificationMode, global::System.Decimal baseTotalAmount, global::System.Decimal baseTaxAmount, global::System.Decimal baseShipTaxAmount, global::System.Decimal baseShipAmount, global::System.Decimal baseSalesTaxAmount, global::System.String lineStatusCode, global::System.Decimal lineBalanceAmount, global::System.DateTime orderDate, global::System.Int64 orderQuantity, global::System.String organizationId, global::System.String organizationUnitId, global::System.Decimal paidAmount, global::System.String subsystem, global::System.Decimal currentBalanceDuebySchedule, global::System.Decimal totalFinalBalance, global::System.Int32 relatedLineNumber, global::System.Int32 lineLevel, global::System.String currencyCode, global::System.String currencySymbol, global::System.String productUrl, global::System.String shortName, global::System.String fulfillStatusCodeString, global::System.Decimal actualTotalAmount, global::System.Int64 auditEnabledSubscriptionProductId, global::System.Boolean eligibleForPaypalPaymentOption, global::System.Boolean allowPaymentFlag, global::System.String description)
        {
            // Uses an object initializer, so each value goes through its property setter in the
            // listed order and raises the same notifications and hooks as a later edit would. The
            // parameters are non-nullable even where the property is nullable, so this method can
            // never leave, for example, ProductId null: productId 42 widens to (long?)42. Fields
            // start at their defaults, and a setter skips a value equal to its default. So
            // orderLineNumber 0 matches the initial 0 and reports nothing, while shipSubCustomerId
            // 0 differs from the initial null and runs the full sequence.
            return new global::Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderDetailInfo { OrderNumber = orderNumber, OrderLineNumber = orderLineNumber, ShipMasterCustomerId = shipMasterCustomerId, ShipSubCustomerId = shipSubCustomerId, ShipAddressId = shipAddressId, ShipAddressTypeCode = shipAddressTypeCode, ShipViaCode = shipViaCode, ParentProduct = parentProduct, ProductCode = productCode, ProductDescription = productDescription, ProductId = productId, ProductTypeCode = productTypeCode, RateCode = rateCode, RateStructureQualificationMode = rateStructureQualificationMode, BaseTotalAmount = baseTotalAmount, BaseTaxAmount = baseTaxAmount, BaseShipTaxAmount = baseShipTaxAmount, BaseShipAmount = baseShipAmount, BaseSalesTaxAmount = baseSalesTaxAmount, LineStatusCode = lineStatusCode, LineBalanceAmount = lineBalanceAmount, OrderDate = orderDate, OrderQuantity = orderQuantity, OrganizationId = organizationId, OrganizationUnitId = organizationUnitId, PaidAmount = paidAmount, Subsystem = subsystem, CurrentBalanceDuebySchedule = currentBalanceDuebySchedule, TotalFinalBalance = totalFinalBalance, RelatedLineNumber = relatedLineNumber, LineLevel = lineLevel, CurrencyCode = currencyCode, CurrencySymbol = currencySymbol, ProductUrl = productUrl, ShortName = shortName, FulfillStatusCodeString = fulfillStatusCodeString, ActualTotalAmount = actualTotalAmount, AuditEnabledSubscriptionProductId = auditEnabledSubscriptionProductId, EligibleForPaypalPaymentOption = eligibleForPaypalPaymentOption, AllowPaymentFlag = allowPaymentFlag, Description = description };
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String OrderNumber
        {
            // First half of the entity key (EntityKeyProperty=true). The getter returns the field
            // directly and does no loading or lookup.
            get
            {
                return _OrderNumber;
            }
            // The setter below is the pattern that every scalar property in this class repeats.
            // Only the name, the type and the second SetValidValue argument change between them,
            // so any change to the notification order has to be made in each one.
            set
            {
                // String inequality compares contents ordinally, so assigning an equal string does
                // nothing and raises no notifications. The test also runs before the null check in
                // SetValidValue. If the field is still null, as on a fresh instance, and null is
                // assigned (including through the factory), the setter returns here and the key
                // stays null without an exception.
                if (_OrderNumber != value)
                {
                    // Runs before anything is reported or stored. A hook implementation therefore
                    // sees the old value in _OrderNumber and the incoming value in its argument.
                    // An exception thrown here stops the assignment before any notification is
                    // sent.
                    OnOrderNumberChanging(value);
                    // Reports the change before the write so that change tracking can capture the
                    // original value. The string has to match the mapped property name exactly,
                    // because a misspelling is not caught when the code is built. It has to be
                    // paired with the ReportPropertyChanged call below for the same name.
                    ReportPropertyChanging("OrderNumber");
                    // With false, SetValidValue treats the value as non-nullable and throws a
                    // ConstraintException on null instead of storing it, which matches
                    // IsNullable=false on the attribute. Because the inequality test runs first,
                    // the throw happens only when the field held a non-null value and null is then
                    // assigned.
                    _OrderNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // Completes the pair after the field holds the new value, so tracking and any
                    // change listeners read the updated OrderNumber.
                    ReportPropertyChanged("OrderNumber");
                    // Runs last, after tracking has recorded the change, so a hook implementation
                    // can read the new value through the property.
                    OnOrderNumberChanged();
                }
            }
        }
        /// <summary>
        /// Backing store for the key. It stays null until the first non-null assignment and is read
        /// directly by the getter.
        /// </summary>
        private global::System.String _OrderNumber;
        /// <summary>
        /// Partial method declaration. When no other part of this partial class gives it a body,
        /// calls to it are removed together with the evaluation of their arguments, so the setter
        /// costs only the comparison and the two notifications.
        /// </summary>
        partial void OnOrderNumberChanging(global::System.String value);
        /// <summary>
        /// Takes no argument because, by the time it runs, the new value can already be read from
        /// the property.
        /// </summary>
        partial void OnOrderNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.Int32 OrderLineNumber
        {
            // Second half of the composite key, stored as a non-nullable int. EF identity
            // resolution treats two instances with the same OrderNumber and OrderLineNumber as the
            // same entity, so the lines of one order need distinct numbers.
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // Plain int comparison. The field starts at 0, so assigning 0 to a fresh instance
                // is skipped with no notifications, while assigning 1 runs the full sequence.
                if (_OrderLineNumber != value)
                {
                    OnOrderLineNumberChanging(value);
                    ReportPropertyChanging("OrderLineNumber");
                    // The value-type overload of SetValidValue has no nullability flag and returns
                    // its argument, so for a non-nullable int there is nothing here that can
                    // reject a value.
                    _OrderLineNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                    OnOrderLineNumberChanged();
                }
            }
        }
        /// <summary>
        /// Defaults to 0. A new instance reports 0 as its line number before any assignment.
        /// </summary>
        private global::System.Int32 _OrderLineNumber;
        partial void OnOrderLineNumberChanging(global::System.Int32 value);
        partial void OnOrderLineNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ShipMasterCustomerId
        {
            // Nullable string column that is not part of the key. The getter returns exactly what
            // was last stored, including null.
            get
            {
                return _ShipMasterCustomerId;
            }
            set
            {
                // Most string properties from here on are IsNullable=true. Null and the empty
                // string are both accepted and kept apart, so assigning "" to a null field counts
                // as a change and is reported.
                if (_ShipMasterCustomerId != value)
                {
                    OnShipMasterCustomerIdChanging(value);
                    ReportPropertyChanging("ShipMasterCustomerId");
                    // With true, SetValidValue lets null through without throwing, so clearing
                    // this value to null is stored and reported like any other change.
                    _ShipMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerId");
                    OnShipMasterCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Null until assigned. The factory's string parameter may pass null, and that is stored
        /// because this column allows it.
        /// </summary>
        private global::System.String _ShipMasterCustomerId;
        partial void OnShipMasterCustomerIdChanging(global::System.String value);
        partial void OnShipMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> ShipSubCustomerId
        {
            // Nullable int column. HasValue is false until something is assigned.
            get
            {
                return _ShipSubCustomerId;
            }
            set
            {
                // Lifted comparison on int?: null against 0 is unequal, so 0 replaces null and is
                // reported; two nulls compare equal and are skipped; 5 against 5 is skipped.
                if (_ShipSubCustomerId != value)
                {
                    OnShipSubCustomerIdChanging(value);
                    ReportPropertyChanging("ShipSubCustomerId");
                    // The Nullable overload of SetValidValue returns the value unchanged, so null
                    // is stored as-is.
                    _ShipSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerId");
                    OnShipSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// The factory's int parameter can only supply a value here and never null. Code that needs
        /// null must assign it afterwards.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _ShipSubCustomerId;
        partial void OnShipSubCustomerIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnShipSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> ShipAddressId
        {
            // Nullable long column. The factory's long shipAddressId widens to long? without loss,
            // so any value up to Int64.MaxValue is kept.
            get
            {
                return _ShipAddressId;
            }
            set
            {
                // The comparison works the same way as for ShipSubCustomerId: only a change
                // between null and a value, or between two different values, reaches the
                // notification steps.
                if (_ShipAddressId != value)
                {
                    OnShipAddressIdChanging(value);
                    ReportPropertyChanging("ShipAddressId");
                    _ShipAddressId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipAddressId");
                    OnShipAddressIdChanged();
                }
            }
        }
        /// <summary>
        /// Null until assigned. Nothing in this class links this number to an address entity; it is
        /// stored as a plain number.
        /// </summary>
        private global::System.Nullable<global::System.Int64> _ShipAddressId;
        partial void OnShipAddressIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnShipAddressIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ShipAddressTypeCode
        {
            // Nullable string returned without change.
            get
            {
                return _ShipAddressTypeCode;
            }
            set
            {
                // Ordinal comparison is case-sensitive, so changing "a" to "A" counts as a change
                // and raises notifications.
                if (_ShipAddressTypeCode != value)
                {
                    OnShipAddressTypeCodeChanging(value);
                    ReportPropertyChanging("ShipAddressTypeCode");
                    // Null is allowed here. The setter checks neither content nor length.
                    _ShipAddressTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipAddressTypeCode");
                    OnShipAddressTypeCodeChanged();
                }
            }
        }
        private global::System.String _ShipAddressTypeCode;
        partial void OnShipAddressTypeCodeChanging(global::System.String value);
        partial void OnShipAddressTypeCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ShipViaCode
        {
            // Nullable string column with the same setter pattern.
            get
            {
                return _ShipViaCode;
            }
            set
            {
                // A value that differs only in trailing spaces, such as "X" against "X ", compares
                // unequal and is reported as a change.
                if (_ShipViaCode != value)
                {
                    OnShipViaCodeChanging(value);
                    ReportPropertyChanging("ShipViaCode");
                    // With true, SetValidValue accepts null, so code that clears this field does
                    // not throw.
                    _ShipViaCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipViaCode");
                    OnShipViaCodeChanged();
                }
            }
        }
        private global::System.String _ShipViaCode;
        partial void OnShipViaCodeChanging(global::System.String value);
        partial void OnShipViaCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ParentProduct
        {
            // A string column, not a navigation property. Nothing here resolves it to another
            // entity.
            get
            {
                return _ParentProduct;
            }
            set
            {
                // Only equal contents skip the update. Any other text, including null, is stored
                // as given.
                if (_ParentProduct != value)
                {
                    OnParentProductChanging(value);
                    ReportPropertyChanging("ParentProduct");
                    // No lookup or format check happens before the write.
                    _ParentProduct = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParentProduct");
                    OnParentProductChanged();
                }
            }
        }
        private global::System.String _ParentProduct;
        partial void OnParentProductChanging(global::System.String value);
        partial void OnParentProductChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProductCode
        {
            // Nullable string column with the same setter pattern.
            get
            {
                return _ProductCode;
            }
            set
            {
                // Ordinal comparison, so values that differ only in case or padding count as
                // changes.
                if (_ProductCode != value)
                {
                    OnProductCodeChanging(value);
                    ReportPropertyChanging("ProductCode");
                    // Nullability is the only thing SetValidValue checks, and it is allowed here.
                    _ProductCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductCode");
                    OnProductCodeChanged();
                }
            }
        }
        private global::System.String _ProductCode;
        partial void OnProductCodeChanging(global::System.String value);
        partial void OnProductCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProductDescription
        {
            // Nullable string column with no length limit set in this class.
            get
            {
                return _ProductDescription;
            }
            set
            {
                // A description that is reassigned with identical text causes no notification, so
                // repeated refreshes of the same data leave the property unmodified.
                if (_ProductDescription != value)
                {
                    OnProductDescriptionChanging(value);
                    ReportPropertyChanging("ProductDescription");
                    // Stores null or any length of text. A column length limit in the store, if
                    // there is one, is not enforced here.
                    _ProductDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductDescription");
                    OnProductDescriptionChanged();
                }
            }
        }
        private global::System.String _ProductDescription;
        partial void OnProductDescriptionChanging(global::System.String value);
        partial void OnProductDescriptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> ProductId
        {
            // Nullable long column. The factory always gives it a value.
            get
            {
                return _ProductId;
            }
            set
            {
                // Through the factory, productId 0 changes the initial null to 0 and is reported
                // as a change. Leaving it null requires setting the property after construction.
                if (_ProductId != value)
                {
                    OnProductIdChanging(value);
                    ReportPropertyChanging("ProductId");
                    // The Nullable overload returns its input, so this write cannot fail.
                    _ProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                    OnProductIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ProductId;
        partial void OnProductIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnProductIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProductTypeCode
        {
            // Nullable string column with the same setter pattern.
            get
            {
                return _ProductTypeCode;
            }
            set
            {
                // Ordinal comparison, so letter case and padding count as differences.
                if (_ProductTypeCode != value)
                {
                    OnProductTypeCodeChanging(value);
                    ReportPropertyChanging("ProductTypeCode");
                    // Null is accepted and stored.
                    _ProductTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductTypeCode");
                    OnProductTypeCodeChanged();
                }
            }
        }
        private global::System.String _ProductTypeCode;
        partial void OnProductTypeCodeChanging(global::System.String value);
        partial void OnProductTypeCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String RateCode
        {
            // Nullable string column with the same setter pattern.
            get
            {
                return _RateCode;
            }
            set
            {
                // A new instance starts at null, so any non-null code from the factory is reported
                // as a change during construction.
                if (_RateCode != value)
                {
                    OnRateCodeChanging(value);
                    ReportPropertyChanging("RateCode");
                    // Nullability is allowed, so clearing the code stores null.
                    _RateCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCode");
                    OnRateCodeChanged();
                }
            }
        }
        private global::System.String _RateCode;
        partial void OnRateCodeChanging(global::System.String value);
        partial void OnRateCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String RateStructureQualificationMode
        {
            // Nullable string column. The getter returns the stored text without interpreting it.
            get
            {
                return _RateStructureQualificationMode;
            }
            set
            {
                // Equal text skips the update. Other values are written without being checked
                // against any list of modes.
                if (_RateStructureQualificationMode != value)
                {
                    OnRateStructureQualificationModeChanging(value);
                    ReportPropertyChanging("RateStructureQualificationMode");
                    // With true, null is accepted.
                    _RateStructureQualificationMode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructureQualificationMode");
                    OnRateStructureQualificationModeChanged();
                }
            }
        }
        private global::System.String _RateStructureQualificationMode;
        partial void OnRateStructureQualificationModeChanging(global::System.String value);
        partial void OnRateStructureQualificationModeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> BaseTotalAmount
        {
            // Nullable decimal column. The factory always supplies a number.
            get
            {
                return _BaseTotalAmount;
            }
            set
            {
                // Decimal equality ignores scale. With 10.5m stored, assigning 10.50m compares
                // equal, so nothing is written and the stored value keeps its scale of one decimal
                // place. Only a different numeric amount is written.
                if (_BaseTotalAmount != value)
                {
                    OnBaseTotalAmountChanging(value);
                    ReportPropertyChanging("BaseTotalAmount");
                    // No rounding or range check is applied, and negative amounts are stored as
                    // given.
                    _BaseTotalAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BaseTotalAmount");
                    OnBaseTotalAmountChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _BaseTotalAmount;
        partial void OnBaseTotalAmountChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnBaseTotalAmountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> BaseTaxAmount
        {
            // Nullable decimal column, set independently of the other amounts.
            get
            {
                return _BaseTaxAmount;
            }
            set
            {
                // Nothing ties this value to BaseTotalAmount. A tax larger than the total is
                // stored as given, and changing one amount never recalculates another.
                if (_BaseTaxAmount != value)
                {
                    OnBaseTaxAmountChanging(value);
                    ReportPropertyChanging("BaseTaxAmount");
                    // The value is written unchanged by the Nullable overload.
                    _BaseTaxAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BaseTaxAmount");
                    OnBaseTaxAmountChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _BaseTaxAmount;
        partial void OnBaseTaxAmountChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnBaseTaxAmountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> BaseShipTaxAmount
        {
            // Nullable decimal column with the same setter pattern.
            get
            {
                return _BaseShipTaxAmount;
            }
            set
            {
                // Null against 0m is unequal, so setting 0m on a fresh instance is reported, while
                // setting null again is skipped.
                if (_BaseShipTaxAmount != value)
                {
                    OnBaseShipTaxAmountChanging(value);
                    ReportPropertyChanging("BaseShipTaxAmount");
                    // Stored without rounding.
                    _BaseShipTaxAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BaseShipTaxAmount");
                    OnBaseShipTaxAmountChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _BaseShipTaxAmount;
        partial void OnBaseShipTaxAmountChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnBaseShipTaxAmountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> BaseShipAmount
        {
            // Nullable decimal column with the same setter pattern.
            get
            {
                return _BaseShipAmount;
            }
            set
            {
                // Scale-insensitive equality applies here as well: 5m and 5.00m compare equal and
                // cause no update.
                if (_BaseShipAmount != value)
                {
                    OnBaseShipAmountChanging(value);
                    ReportPropertyChanging("BaseShipAmount");
                    // No relation to BaseShipTaxAmount is enforced when this is written.
                    _BaseShipAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BaseShipAmount");
                    OnBaseShipAmountChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _BaseShipAmount;
        partial void OnBaseShipAmountChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnBaseShipAmountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> BaseSalesTaxAmount
        {
            // Nullable decimal column with the same setter pattern.
            get
            {
                return _BaseSalesTaxAmount;
            }
            set
            {
                // Only a numeric change or a change to or from null passes this test.
                if (_BaseSalesTaxAmount != value)
                {
                    OnBaseSalesTaxAmountChanging(value);
                    ReportPropertyChanging("BaseSalesTaxAmount");
                    // Stored as given. The other base amounts are not recalculated.
                    _BaseSalesTaxAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BaseSalesTaxAmount");
                    OnBaseSalesTaxAmountChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _BaseSalesTaxAmount;
        partial void OnBaseSalesTaxAmountChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnBaseSalesTaxAmountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String LineStatusCode
        {
            // Nullable string column. The setter accepts any text.
            get
            {
                return _LineStatusCode;
            }
            set
            {
                // Ordinal, case-sensitive comparison decides whether a change is reported.
                if (_LineStatusCode != value)
                {
                    OnLineStatusCodeChanging(value);
                    ReportPropertyChanging("LineStatusCode");
                    // Null is accepted and stored.
                    _LineStatusCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LineStatusCode");
                    OnLineStatusCodeChanged();
                }
            }
        }
        private global::System.String _LineStatusCode;
        partial void OnLineStatusCodeChanging(global::System.String value);
        partial void OnLineStatusCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> LineBalanceAmount
        {
            // Nullable decimal column, stored independently of PaidAmount.
            get
            {
                return _LineBalanceAmount;
            }
            set
            {
                // Scale-insensitive decimal equality decides whether the update runs.
                if (_LineBalanceAmount != value)
                {
                    OnLineBalanceAmountChanging(value);
                    ReportPropertyChanging("LineBalanceAmount");
                    // The balance is written as given and is not derived from other amounts in
                    // this class.
                    _LineBalanceAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LineBalanceAmount");
                    OnLineBalanceAmountChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _LineBalanceAmount;
        partial void OnLineBalanceAmountChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnLineBalanceAmountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> OrderDate
        {
            // Nullable DateTime column. The factory always gives it a value.
            get
            {
                return _OrderDate;
            }
            set
            {
                // DateTime equality compares ticks and ignores Kind. Replacing a Local value with
                // a Utc value that has the same ticks is skipped, and the original Kind stays
                // stored.
                if (_OrderDate != value)
                {
                    OnOrderDateChanging(value);
                    ReportPropertyChanging("OrderDate");
                    // The Nullable overload returns its input, so no range or Kind conversion
                    // happens here.
                    _OrderDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderDate");
                    OnOrderDateChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _OrderDate;
        partial void OnOrderDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnOrderDateChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> OrderQuantity
        {
            // Nullable long column. Negative and zero quantities are stored as given.
            get
            {
                return _OrderQuantity;
            }
            set
            {
                // Null against 0 is unequal, so a zero quantity from the factory is reported as a
                // change.
                if (_OrderQuantity != value)
                {
                    OnOrderQuantityChanging(value);
                    ReportPropertyChanging("OrderQuantity");
                    // The value is written unchanged.
                    _OrderQuantity = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderQuantity");
                    OnOrderQuantityChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _OrderQuantity;
        partial void OnOrderQuantityChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnOrderQuantityChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrganizationId
        {
            // Nullable string column with the same setter pattern.
            get
            {
                return _OrganizationId;
            }
            set
            {
                // Ordinal comparison, so case and padding differences count as changes.
                if (_OrganizationId != value)
                {
                    OnOrganizationIdChanging(value);
                    ReportPropertyChanging("OrganizationId");
                    // Null is accepted and stored.
                    _OrganizationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrganizationUnitId
        {
            // Nullable string column, set independently of OrganizationId.
            get
            {
                return _OrganizationUnitId;
            }
            set
            {
                // Equal text skips the update, and any other value is written.
                if (_OrganizationUnitId != value)
                {
                    OnOrganizationUnitIdChanging(value);
                    ReportPropertyChanging("OrganizationUnitId");
                    // Nothing checks this value against OrganizationId.
                    _OrganizationUnitId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationUnitId");
                    OnOrganizationUnitIdChanged();
                }
            }
        }
        private global::System.String _OrganizationUnitId;
        partial void OnOrganizationUnitIdChanging(global::System.String value);
        partial void OnOrganizationUnitIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> PaidAmount
        {
            // Nullable decimal column, stored independently of the balance fields.
            get
            {
                return _PaidAmount;
            }
            set
            {
                // Scale-insensitive decimal equality: 0m and 0.00m compare equal.
                if (_PaidAmount != value)
                {
                    OnPaidAmountChanging(value);
                    ReportPropertyChanging("PaidAmount");
                    // Setting a payment amount does not change LineBalanceAmount or any other
                    // balance in this class.
                    _PaidAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PaidAmount");
                    OnPaidAmountChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _PaidAmount;
        partial void OnPaidAmountChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnPaidAmountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Subsystem
        {
            // Nullable string column with the same setter pattern.
            get
            {
                return _Subsystem;
            }
            set
            {
                // Ordinal comparison decides whether the update runs.
                if (_Subsystem != value)
                {
                    OnSubsystemChanging(value);
                    ReportPropertyChanging("Subsystem");
                    // Null is accepted.
                    _Subsystem = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subsystem");
                    OnSubsystemChanged();
                }
            }
        }
        private global::System.String _Subsystem;
        partial void OnSubsystemChanging(global::System.String value);
        partial void OnSubsystemChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> CurrentBalanceDuebySchedule
        {
            // Nullable decimal column with the same setter pattern.
            get
            {
                return _CurrentBalanceDuebySchedule;
            }
            set
            {
                // Only a numeric change or a change to or from null passes this test.
                if (_CurrentBalanceDuebySchedule != value)
                {
                    OnCurrentBalanceDuebyScheduleChanging(value);
                    ReportPropertyChanging("CurrentBalanceDuebySchedule");
                    // Stored as given, with no link to TotalFinalBalance.
                    _CurrentBalanceDuebySchedule = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CurrentBalanceDuebySchedule");
                    OnCurrentBalanceDuebyScheduleChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _CurrentBalanceDuebySchedule;
        partial void OnCurrentBalanceDuebyScheduleChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnCurrentBalanceDuebyScheduleChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> TotalFinalBalance
        {
            // Nullable decimal column, set independently of the other balances.
            get
            {
                return _TotalFinalBalance;
            }
            set
            {
                // With 100m stored, assigning 100.0m is skipped, and assigning 99.99m is written
                // and reported.
                if (_TotalFinalBalance != value)
                {
                    OnTotalFinalBalanceChanging(value);
                    ReportPropertyChanging("TotalFinalBalance");
                    // Nothing is recalculated from other fields when this is written.
                    _TotalFinalBalance = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalFinalBalance");
                    OnTotalFinalBalanceChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _TotalFinalBalance;
        partial void OnTotalFinalBalanceChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnTotalFinalBalanceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> RelatedLineNumber
        {
            // Nullable int column holding a number. Nothing here looks up another line.
            get
            {
                return _RelatedLineNumber;
            }
            set
            {
                // Through the factory, relatedLineNumber 0 changes the initial null to 0 and is
                // reported, so construction cannot express "no related line" as null.
                if (_RelatedLineNumber != value)
                {
                    OnRelatedLineNumberChanging(value);
                    ReportPropertyChanging("RelatedLineNumber");
                    // Stored as given. It is not checked against any OrderLineNumber.
                    _RelatedLineNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RelatedLineNumber");
                    OnRelatedLineNumberChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _RelatedLineNumber;
        partial void OnRelatedLineNumberChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnRelatedLineNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> LineLevel
        {
            // Nullable int column with the same setter pattern.
            get
            {
                return _LineLevel;
            }
            set
            {
                // Lifted comparison: null against 0 is a change, and 2 against 2 is skipped.
                if (_LineLevel != value)
                {
                    OnLineLevelChanging(value);
                    ReportPropertyChanging("LineLevel");
                    // No range check is applied, so negative levels are stored.
                    _LineLevel = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LineLevel");
                    OnLineLevelChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _LineLevel;
        partial void OnLineLevelChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnLineLevelChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CurrencyCode
        {
            // Nullable string column, set independently of CurrencySymbol.
            get
            {
                return _CurrencyCode;
            }
            set
            {
                // Ordinal comparison, so letter case counts as a difference.
                if (_CurrencyCode != value)
                {
                    OnCurrencyCodeChanging(value);
                    ReportPropertyChanging("CurrencyCode");
                    // Null is accepted. The text is not checked against any currency list.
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
        public global::System.String CurrencySymbol
        {
            // Nullable string column, set independently of CurrencyCode.
            get
            {
                return _CurrencySymbol;
            }
            set
            {
                // Ordinal comparison of the symbol text.
                if (_CurrencySymbol != value)
                {
                    OnCurrencySymbolChanging(value);
                    ReportPropertyChanging("CurrencySymbol");
                    // Nothing keeps the symbol consistent with CurrencyCode; each is stored as
                    // given.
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
        public global::System.String ProductUrl
        {
            // Nullable string column kept as text.
            get
            {
                return _ProductUrl;
            }
            set
            {
                // Ordinal comparison, so addresses that differ only in case count as different.
                if (_ProductUrl != value)
                {
                    OnProductUrlChanging(value);
                    ReportPropertyChanging("ProductUrl");
                    // The text is not parsed or checked as a URI before it is stored.
                    _ProductUrl = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductUrl");
                    OnProductUrlChanged();
                }
            }
        }
        private global::System.String _ProductUrl;
        partial void OnProductUrlChanging(global::System.String value);
        partial void OnProductUrlChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ShortName
        {
            // Nullable string column with the same setter pattern.
            get
            {
                return _ShortName;
            }
            set
            {
                // Equal text skips the update.
                if (_ShortName != value)
                {
                    OnShortNameChanging(value);
                    ReportPropertyChanging("ShortName");
                    // Null is accepted and stored.
                    _ShortName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortName");
                    OnShortNameChanged();
                }
            }
        }
        private global::System.String _ShortName;
        partial void OnShortNameChanging(global::System.String value);
        partial void OnShortNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String FulfillStatusCodeString
        {
            // Nullable string column. The text is stored without being parsed into codes.
            get
            {
                return _FulfillStatusCodeString;
            }
            set
            {
                // Ordinal comparison decides whether a change is reported.
                if (_FulfillStatusCodeString != value)
                {
                    OnFulfillStatusCodeStringChanging(value);
                    ReportPropertyChanging("FulfillStatusCodeString");
                    // Null is accepted.
                    _FulfillStatusCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FulfillStatusCodeString");
                    OnFulfillStatusCodeStringChanged();
                }
            }
        }
        private global::System.String _FulfillStatusCodeString;
        partial void OnFulfillStatusCodeStringChanging(global::System.String value);
        partial void OnFulfillStatusCodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> ActualTotalAmount
        {
            // Nullable decimal column, separate from BaseTotalAmount.
            get
            {
                return _ActualTotalAmount;
            }
            set
            {
                // Scale-insensitive decimal equality decides whether the update runs.
                if (_ActualTotalAmount != value)
                {
                    OnActualTotalAmountChanging(value);
                    ReportPropertyChanging("ActualTotalAmount");
                    // Stored as given. Nothing compares it with BaseTotalAmount.
                    _ActualTotalAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActualTotalAmount");
                    OnActualTotalAmountChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _ActualTotalAmount;
        partial void OnActualTotalAmountChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnActualTotalAmountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> AuditEnabledSubscriptionProductId
        {
            // Nullable long column with the same setter pattern.
            get
            {
                return _AuditEnabledSubscriptionProductId;
            }
            set
            {
                // The factory always supplies a value, so 0 from the factory turns the initial
                // null into 0 and is reported.
                if (_AuditEnabledSubscriptionProductId != value)
                {
                    OnAuditEnabledSubscriptionProductIdChanging(value);
                    ReportPropertyChanging("AuditEnabledSubscriptionProductId");
                    // The value is written unchanged by the Nullable overload.
                    _AuditEnabledSubscriptionProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AuditEnabledSubscriptionProductId");
                    OnAuditEnabledSubscriptionProductIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _AuditEnabledSubscriptionProductId;
        partial void OnAuditEnabledSubscriptionProductIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnAuditEnabledSubscriptionProductIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> EligibleForPaypalPaymentOption
        {
            // Nullable bool with three states: null, false and true.
            get
            {
                return _EligibleForPaypalPaymentOption;
            }
            set
            {
                // Null against false is unequal, so false passed by the factory is reported as a
                // change on a fresh instance. The factory cannot leave the flag null.
                if (_EligibleForPaypalPaymentOption != value)
                {
                    OnEligibleForPaypalPaymentOptionChanging(value);
                    ReportPropertyChanging("EligibleForPaypalPaymentOption");
                    // The flag is stored as given and is not derived from any other field.
                    _EligibleForPaypalPaymentOption = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EligibleForPaypalPaymentOption");
                    OnEligibleForPaypalPaymentOptionChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _EligibleForPaypalPaymentOption;
        partial void OnEligibleForPaypalPaymentOptionChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnEligibleForPaypalPaymentOptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> AllowPaymentFlag
        {
            // Nullable bool with three states. Code that reads it must handle null separately from
            // false.
            get
            {
                return _AllowPaymentFlag;
            }
            set
            {
                // Lifted comparison: true against true is skipped, while null against false, or
                // false against true, is a change.
                if (_AllowPaymentFlag != value)
                {
                    OnAllowPaymentFlagChanging(value);
                    ReportPropertyChanging("AllowPaymentFlag");
                    // Stored as given, independently of the other payment-related flag.
                    _AllowPaymentFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowPaymentFlag");
                    OnAllowPaymentFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _AllowPaymentFlag;
        partial void OnAllowPaymentFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnAllowPaymentFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Description
        {
            // Last scalar column. It is a nullable string.
            get
            {
                return _Description;
            }
            set
            {
                // Ordinal comparison decides whether the update runs.
                if (_Description != value)
                {
                    OnDescriptionChanging(value);
                    ReportPropertyChanging("Description");
                    // Null is accepted and stored.
                    _Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                    OnDescriptionChanged();
                }
            }
        }
        private global::System.String _Description;
        partial void OnDescriptionChanging(global::System.String value);
        partial void OnDescriptionChanged();

        #endregion
    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "OrderMasterInfoToOrderDetailInfo", "OrderMasterInfo")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderMasterInfo OrderMasterInfo
        {
            // Reads the parent on every access through the relationship manager, using the
            // relationship name and the OrderMasterInfo role. The result is whatever the reference
            // currently holds, which is null while the parent has not been loaded or attached.
            // XmlIgnore and SoapIgnore stop the XML and SOAP serializers from following this link.
            // DataMember includes it for data-contract serialization, where IsReference=true on
            // the class lets a parent that is reached again be written as a reference instead of a
            // second copy.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderMasterInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderMasterInfoToOrderDetailInfo", "OrderMasterInfo").Value;
            }
            // Assigning sets the reference's Value. The change is recorded in the relationship
            // manager rather than in a field, so it goes through EF relationship tracking and not
            // through the scalar notification pattern above.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderMasterInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderMasterInfoToOrderDetailInfo", "OrderMasterInfo").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderMasterInfo> OrderMasterInfoReference
        {
            // Returns the EntityReference itself, so code can call Load, check IsLoaded or read
            // EntityKey without touching the parent's data. Browsable(false) hides it from
            // designer property grids.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderMasterInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderMasterInfoToOrderDetailInfo", "OrderMasterInfo");
            }
            // Used by data-contract deserialization, because the property carries DataMember. A
            // non-null reference is handed to InitializeRelatedReference, which connects a
            // reference built elsewhere to this entity's relationship manager.
            set
            {
                // A null assignment is ignored and the existing reference stays in place, so
                // clearing the parent has to go through OrderMasterInfo or the reference's Value.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderMasterInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderMasterInfoToOrderDetailInfo", "OrderMasterInfo", value);
                }
            }
        }

        #endregion
    }
    
    #endregion
    
}

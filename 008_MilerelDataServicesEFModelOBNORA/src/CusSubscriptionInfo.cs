/*
 * Maps one subscription row as a serializable data-contract entity whose identity is five key
 * parts: OrderNumber, OrderLineNumber, ShipMasterCustomerId, ShipSubCustomerId and SubProductId.
 * The other fifteen columns accept null. A static factory fills a new instance by sending each
 * argument through the public setters. Every setter runs the same sequence: skip if the value
 * equals the stored one, call a partial Changing hook, report the pending change, store the value
 * through StructuralObject.SetValidValue, report the completed change, then call a partial Changed
 * hook. Warning 1591 is turned off so undocumented public members compile without that warning.
 */
#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CusSubscriptionInfo")]
    [global::System.Runtime.Serialization.DataContract(IsReference = true)]
    public partial class CusSubscriptionInfo : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new CusSubscriptionInfo object.
        /// </summary>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="ShipMasterCustomerId">Initial value of the ShipMasterCustomerId property.</param>
        /// <param name="ShipSubCustomerId">Initial value of the ShipSubCustomerId property.</param>
        /// <param name="SubProductId">Initial value of the SubProductId property.</param>
        /// <param name="AlternateProductExistsFlag">Initial value of the AlternateProductExistsFlag property.</param>
        /// <param name="CycleBeginDate">Initial value of the CycleBeginDate property.</param>
        /// <param name="CycleEndDate">Initial value of the CycleEndDate property.</param>
        /// <param name="DigitalDeliveryEmail">Initial value of the DigitalDeliveryEmail property.</param>
        /// <param name="DigitalEditionFlag">Initial value of the DigitalEditionFlag property.</param>
        /// <param name="FulfillStatusCodeString">Initial value of the FulfillStatusCodeString property.</param>
        /// <param name="LineStatusCodeString">Initial value of the LineStatusCodeString property.</param>
        /// <param name="OptedOutDate">Initial value of the OptedOutDate property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="PrintEditionFlag">Initial value of the PrintEditionFlag property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="ProformaExistsFlag">Initial value of the ProformaExistsFlag property.</param>
        /// <param name="ShortName">Initial value of the ShortName property.</param>
        /// <param name="Subsystem">Initial value of the Subsystem property.</param>
        public static CusSubscriptionInfo CreateCusSubscriptionInfo(global::System.String OrderNumber, global::System.Decimal OrderLineNumber, global::System.String ShipMasterCustomerId, global::System.Int32 ShipSubCustomerId, global::System.Int64 SubProductId, global::System.Boolean AlternateProductExistsFlag, global::System.DateTime CycleBeginDate, global::System.DateTime CycleEndDate, global::System.String DigitalDeliveryEmail, global::System.Boolean DigitalEditionFlag, global::System.String FulfillStatusCodeString, global::System.String LineStatusCodeString, global::System.Nullable<global::System.DateTime> OptedOutDate, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.Boolean PrintEditionFlag, global::System.Int64 ProductId, global::System.Boolean ProformaExistsFlag, global::System.String ShortName, global::System.String Subsystem)
        {
            // The factory takes non-nullable values for every property but OptedOutDate, so a
            // caller cannot leave a nullable column such as ProductId unset here, while a
            // subscription never opted out passes null; each value passes through its property
            // setter, so change reporting and null checks apply from the first assignment.
            CusSubscriptionInfo cusSubscriptionInfo = new CusSubscriptionInfo();
            // The new instance starts with null in every string and nullable field and 0 in the
            // numeric keys. Each setter compares against that starting state, so an argument equal
            // to it runs no setter body at all: no hook, no report and no SetValidValue check take
            // place. Examples are 0 for ShipSubCustomerId and null for OptedOutDate or any string.
            cusSubscriptionInfo.OrderNumber = OrderNumber;
            cusSubscriptionInfo.OrderLineNumber = OrderLineNumber;
            cusSubscriptionInfo.ShipMasterCustomerId = ShipMasterCustomerId;
            cusSubscriptionInfo.ShipSubCustomerId = ShipSubCustomerId;
            cusSubscriptionInfo.SubProductId = SubProductId;
            // Each bool argument converts implicitly to bool?, so a factory-built entity holds
            // true or false in all four flags. Even false is stored and reported here because it
            // differs from the starting null; null can only be set later through the property.
            cusSubscriptionInfo.AlternateProductExistsFlag = AlternateProductExistsFlag;
            // CycleBeginDate and CycleEndDate widen from DateTime to DateTime? in the same way, so
            // a factory-built entity always holds a date in both. DateTime.MinValue is stored as a
            // real date rather than treated as unset.
            cusSubscriptionInfo.CycleBeginDate = CycleBeginDate;
            cusSubscriptionInfo.CycleEndDate = CycleEndDate;
            // Strings for the nullable columns pass through as given. A null argument leaves the
            // field untouched, while an empty string is stored and reported because "" differs
            // from null.
            cusSubscriptionInfo.DigitalDeliveryEmail = DigitalDeliveryEmail;
            cusSubscriptionInfo.DigitalEditionFlag = DigitalEditionFlag;
            cusSubscriptionInfo.FulfillStatusCodeString = FulfillStatusCodeString;
            cusSubscriptionInfo.LineStatusCodeString = LineStatusCodeString;
            cusSubscriptionInfo.OptedOutDate = OptedOutDate;
            cusSubscriptionInfo.OrganizationId = OrganizationId;
            cusSubscriptionInfo.OrganizationUnitId = OrganizationUnitId;
            cusSubscriptionInfo.PrintEditionFlag = PrintEditionFlag;
            // ProductId widens from long to long?, and 0 differs from the starting null. So,
            // unlike a 0 for ShipSubCustomerId, a 0 here is stored and reported as a change.
            cusSubscriptionInfo.ProductId = ProductId;
            cusSubscriptionInfo.ProformaExistsFlag = ProformaExistsFlag;
            cusSubscriptionInfo.ShortName = ShortName;
            cusSubscriptionInfo.Subsystem = Subsystem;
            // By the time the caller receives the entity, each setter above has run its full
            // change sequence once for every argument that differed from the starting default, and
            // none for the others.
            return cusSubscriptionInfo;
        }
        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                // String != compares by value and is case-sensitive. Reassigning an equal string
                // does nothing, while "A1" over a stored "a1" runs the whole change sequence.
                if (_OrderNumber != value)
                {
                    // The Changing hook runs before anything is reported or stored, so an
                    // implementation sees the incoming value while OrderNumber still returns the
                    // old one. With no implementation, the C# compiler removes the call together
                    // with the evaluation of its argument.
                    OnOrderNumberChanging(value);
                    // The inherited report methods receive the member only as this string, so it
                    // must stay identical to the property name. The same literal also appears in
                    // the Changed call, and both must be updated together.
                    ReportPropertyChanging("OrderNumber");
                    // With false as the second argument, SetValidValue throws on null, which
                    // enforces the non-null key rule; an empty string is not rejected. If it
                    // throws, the Changing report above has already been made, and no Changed
                    // report or OnOrderNumberChanged call follows.
                    _OrderNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // Changed is reported only after the field holds the new value, so any code
                    // reacting to it reads the updated OrderNumber. The partial Changed hook comes
                    // last, after all reporting.
                    ReportPropertyChanged("OrderNumber");
                    OnOrderNumberChanged();
                }
            }
        }
        /// <summary>
        /// Backing store for the first key part. It starts as null and is read directly by the
        /// getter, so it stays null until a non-null value passes through the setter.
        /// </summary>
        private global::System.String _OrderNumber;
        partial void OnOrderNumberChanging(global::System.String value);
        partial void OnOrderNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Decimal OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // Decimal equality ignores scale, so assigning 2.00m over a stored 2.0m counts as
                // equal. In that case the setter does nothing and the stored value keeps its
                // original scale of one digit.
                if (_OrderLineNumber != value)
                {
                    OnOrderLineNumberChanging(value);
                    ReportPropertyChanging("OrderLineNumber");
                    // The decimal overload of SetValidValue takes no nullability flag because a
                    // decimal cannot be null. The value is stored with no range check.
                    _OrderLineNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                    OnOrderLineNumberChanged();
                }
            }
        }
        /// <summary>
        /// Defaults to 0m, so before any assignment a fresh entity already reads a line number of
        /// 0.
        /// </summary>
        private global::System.Decimal _OrderLineNumber;
        partial void OnOrderLineNumberChanging(global::System.Decimal value);
        partial void OnOrderLineNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String ShipMasterCustomerId
        {
            get
            {
                return _ShipMasterCustomerId;
            }
            set
            {
                if (_ShipMasterCustomerId != value)
                {
                    OnShipMasterCustomerIdChanging(value);
                    ReportPropertyChanging("ShipMasterCustomerId");
                    // Like OrderNumber, this key string goes through the null-rejecting overload.
                    // Only null throws: an empty or all-blank string is accepted and stored.
                    _ShipMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("ShipMasterCustomerId");
                    OnShipMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _ShipMasterCustomerId;
        partial void OnShipMasterCustomerIdChanging(global::System.String value);
        partial void OnShipMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Int32 ShipSubCustomerId
        {
            get
            {
                return _ShipSubCustomerId;
            }
            set
            {
                // An int starts at 0, so assigning 0 to a fresh entity does nothing. Assigning 5
                // runs the full sequence once, and assigning 5 again does nothing.
                if (_ShipSubCustomerId != value)
                {
                    OnShipSubCustomerIdChanging(value);
                    ReportPropertyChanging("ShipSubCustomerId");
                    _ShipSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerId");
                    OnShipSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32 _ShipSubCustomerId;
        partial void OnShipSubCustomerIdChanging(global::System.Int32 value);
        partial void OnShipSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Int64 SubProductId
        {
            get
            {
                return _SubProductId;
            }
            set
            {
                // As with the other numeric key parts, the comparison is by value, so 42 over a
                // stored 42 does nothing. Any other long, including a negative one, reaches the
                // setter with no range check.
                if (_SubProductId != value)
                {
                    OnSubProductIdChanging(value);
                    ReportPropertyChanging("SubProductId");
                    _SubProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubProductId");
                    OnSubProductIdChanged();
                }
            }
        }
        /// <summary>
        /// With the other four key parts it forms the composite key marked by EntityKeyProperty =
        /// true. All five are declared IsNullable = false.
        /// </summary>
        private global::System.Int64 _SubProductId;
        partial void OnSubProductIdChanging(global::System.Int64 value);
        partial void OnSubProductIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.Boolean> AlternateProductExistsFlag
        {
            get
            {
                return _AlternateProductExistsFlag;
            }
            set
            {
                // The comparison on bool? is lifted, so null and false count as different values.
                // Moving from unset to false runs the sequence, while null over null or true over
                // true does not.
                if (_AlternateProductExistsFlag != value)
                {
                    OnAlternateProductExistsFlagChanging(value);
                    ReportPropertyChanging("AlternateProductExistsFlag");
                    // The nullable overload stores the value as given. Null is therefore a valid
                    // state alongside true and false, matching IsNullable = true on the attribute.
                    _AlternateProductExistsFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AlternateProductExistsFlag");
                    OnAlternateProductExistsFlagChanged();
                }
            }
        }
        /// <summary>
        /// Holds one of three states: null, true or false. The factory can only supply true or
        /// false, so null appears only after a later assignment.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _AlternateProductExistsFlag;
        partial void OnAlternateProductExistsFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnAlternateProductExistsFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.DateTime> CycleBeginDate
        {
            get
            {
                return _CycleBeginDate;
            }
            set
            {
                // DateTime equality compares only ticks. The same clock time with a different
                // DateTimeKind counts as equal, so the setter does nothing and the stored Kind is
                // kept.
                if (_CycleBeginDate != value)
                {
                    OnCycleBeginDateChanging(value);
                    ReportPropertyChanging("CycleBeginDate");
                    _CycleBeginDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CycleBeginDate");
                    OnCycleBeginDateChanged();
                }
            }
        }
        /// <summary>
        /// Stored independently of CycleEndDate: the setter compares only against its own previous
        /// value and accepts any date or null.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _CycleBeginDate;
        partial void OnCycleBeginDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnCycleBeginDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.DateTime> CycleEndDate
        {
            get
            {
                return _CycleEndDate;
            }
            set
            {
                // Uses the same tick-based comparison as CycleBeginDate. Assigning null over a
                // stored date counts as a change and is reported.
                if (_CycleEndDate != value)
                {
                    OnCycleEndDateChanging(value);
                    ReportPropertyChanging("CycleEndDate");
                    _CycleEndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CycleEndDate");
                    OnCycleEndDateChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _CycleEndDate;
        partial void OnCycleEndDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnCycleEndDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String DigitalDeliveryEmail
        {
            get
            {
                return _DigitalDeliveryEmail;
            }
            set
            {
                if (_DigitalDeliveryEmail != value)
                {
                    OnDigitalDeliveryEmailChanging(value);
                    ReportPropertyChanging("DigitalDeliveryEmail");
                    // Here true allows null, matching IsNullable = true on the attribute. Null and
                    // an empty string are distinct values, so switching between them is reported
                    // as a change.
                    _DigitalDeliveryEmail = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DigitalDeliveryEmail");
                    OnDigitalDeliveryEmailChanged();
                }
            }
        }
        private global::System.String _DigitalDeliveryEmail;
        partial void OnDigitalDeliveryEmailChanging(global::System.String value);
        partial void OnDigitalDeliveryEmailChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.Boolean> DigitalEditionFlag
        {
            get
            {
                return _DigitalEditionFlag;
            }
            set
            {
                if (_DigitalEditionFlag != value)
                {
                    OnDigitalEditionFlagChanging(value);
                    ReportPropertyChanging("DigitalEditionFlag");
                    _DigitalEditionFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DigitalEditionFlag");
                    OnDigitalEditionFlagChanged();
                }
            }
        }
        /// <summary>
        /// Held separately from PrintEditionFlag. The class does not link the two, so any mix of
        /// null, true and false across them is possible.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _DigitalEditionFlag;
        partial void OnDigitalEditionFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnDigitalEditionFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String FulfillStatusCodeString
        {
            get
            {
                return _FulfillStatusCodeString;
            }
            set
            {
                if (_FulfillStatusCodeString != value)
                {
                    OnFulfillStatusCodeStringChanging(value);
                    ReportPropertyChanging("FulfillStatusCodeString");
                    // The code is stored verbatim, with no trimming or case change. So "A " and
                    // "A" are different values, and assigning one over the other reports a change.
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
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String LineStatusCodeString
        {
            get
            {
                return _LineStatusCodeString;
            }
            set
            {
                if (_LineStatusCodeString != value)
                {
                    OnLineStatusCodeStringChanging(value);
                    ReportPropertyChanging("LineStatusCodeString");
                    // Uses the same nullable string storage as FulfillStatusCodeString. The two
                    // codes are held, compared and reported separately.
                    _LineStatusCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LineStatusCodeString");
                    OnLineStatusCodeStringChanged();
                }
            }
        }
        private global::System.String _LineStatusCodeString;
        partial void OnLineStatusCodeStringChanging(global::System.String value);
        partial void OnLineStatusCodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.DateTime> OptedOutDate
        {
            get
            {
                return _OptedOutDate;
            }
            set
            {
                // Null stands for no opt-out date. Clearing a stored date by assigning null
                // differs from it, so the clearing is reported like any other change.
                if (_OptedOutDate != value)
                {
                    OnOptedOutDateChanging(value);
                    ReportPropertyChanging("OptedOutDate");
                    _OptedOutDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OptedOutDate");
                    OnOptedOutDateChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _OptedOutDate;
        partial void OnOptedOutDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnOptedOutDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                if (_OrganizationId != value)
                {
                    OnOrganizationIdChanging(value);
                    ReportPropertyChanging("OrganizationId");
                    // OrganizationId and OrganizationUnitId are separate properties. Setting both
                    // raises two full change sequences, in the order the assignments are made.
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
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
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
                    OnOrganizationUnitIdChanging(value);
                    ReportPropertyChanging("OrganizationUnitId");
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
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.Boolean> PrintEditionFlag
        {
            get
            {
                return _PrintEditionFlag;
            }
            set
            {
                if (_PrintEditionFlag != value)
                {
                    OnPrintEditionFlagChanging(value);
                    ReportPropertyChanging("PrintEditionFlag");
                    _PrintEditionFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PrintEditionFlag");
                    OnPrintEditionFlagChanged();
                }
            }
        }
        /// <summary>
        /// Independent of DigitalEditionFlag. After a later assignment it can hold null even though
        /// the factory always stores true or false.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _PrintEditionFlag;
        partial void OnPrintEditionFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnPrintEditionFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.Int64> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // Unlike SubProductId, this long is not a key part and accepts null. Null and 0
                // are different states here, so moving between them reports a change.
                if (_ProductId != value)
                {
                    OnProductIdChanging(value);
                    ReportPropertyChanging("ProductId");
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
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.Boolean> ProformaExistsFlag
        {
            get
            {
                return _ProformaExistsFlag;
            }
            set
            {
                if (_ProformaExistsFlag != value)
                {
                    OnProformaExistsFlagChanging(value);
                    ReportPropertyChanging("ProformaExistsFlag");
                    _ProformaExistsFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProformaExistsFlag");
                    OnProformaExistsFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _ProformaExistsFlag;
        partial void OnProformaExistsFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnProformaExistsFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String ShortName
        {
            get
            {
                return _ShortName;
            }
            set
            {
                if (_ShortName != value)
                {
                    OnShortNameChanging(value);
                    ReportPropertyChanging("ShortName");
                    // Assigning null over a stored name clears it and reports the change.
                    // Reassigning the same text, compared case-sensitively, is skipped.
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
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String Subsystem
        {
            get
            {
                return _Subsystem;
            }
            set
            {
                if (_Subsystem != value)
                {
                    OnSubsystemChanging(value);
                    ReportPropertyChanging("Subsystem");
                    _Subsystem = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subsystem");
                    OnSubsystemChanged();
                }
            }
        }
        /// <summary>
        /// Last mapped column. Each column has the same trio: a backing field, a Changing hook and
        /// a Changed hook, with the setter calling both hooks around the two reports.
        /// </summary>
        private global::System.String _Subsystem;
        partial void OnSubsystemChanging(global::System.String value);
        partial void OnSubsystemChanged();

        #endregion

    }

    #endregion

    
}

#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ShoppingCartOrderDetail")]
    public class ShoppingCartOrderDetail : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new ShoppingCartOrderDetail object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="RelatedLineNumber">Initial value of the RelatedLineNumber property.</param>
        /// <param name="ShipMasterCustomerID">Initial value of the ShipMasterCustomerID property.</param>
        /// <param name="ShipSubCustomerID">Initial value of the ShipSubCustomerID property.</param>
        /// <param name="ShipCustomerName">Initial value of the ShipCustomerName property.</param>
        /// <param name="ShipAddressID">Initial value of the ShipAddressID property.</param>
        /// <param name="ShipAddressTypeCode">Initial value of the ShipAddressTypeCode property.</param>
        /// <param name="ShipAddressStatusCode">Initial value of the ShipAddressStatusCode property.</param>
        /// <param name="ShipAddress">Initial value of the ShipAddress property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        /// <param name="UmbrellaProductID">Initial value of the UmbrellaProductID property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="Subsystem">Initial value of the Subsystem property.</param>
        /// <param name="Quantity">Initial value of the Quantity property.</param>
        /// <param name="UnitPrice">Initial value of the UnitPrice property.</param>
        /// <param name="TotalAmount">Initial value of the TotalAmount property.</param>
        /// <param name="PackageUnitPrice">Initial value of the PackageUnitPrice property.</param>
        /// <param name="RateCodeDescription">Initial value of the RateCodeDescription property.</param>
        /// <param name="Status">Initial value of the Status property.</param>
        /// <param name="ShoppingCartTag">Initial value of the ShoppingCartTag property.</param>
        /// <param name="BeginDate">Initial value of the BeginDate property.</param>
        /// <param name="EndDate">Initial value of the EndDate property.</param>
        /// <param name="DeliveryMethodCode">Initial value of the DeliveryMethodCode property.</param>
        /// <param name="ShipViaCode">Initial value of the ShipViaCode property.</param>
        /// <param name="ShipViaDescription">Initial value of the ShipViaDescription property.</param>
        /// <param name="SegmentQualifier1">Initial value of the SegmentQualifier1 property.</param>
        /// <param name="SegmentName">Initial value of the SegmentName property.</param>
        /// <param name="UmbrellaOption1">Initial value of the UmbrellaOption1 property.</param>
        /// <param name="UmbrellaOption2">Initial value of the UmbrellaOption2 property.</param>
        /// <param name="OnlineContentURL">Initial value of the OnlineContentURL property.</param>
        /// <param name="AllowHotelReservation">Initial value of the AllowHotelReservation property.</param>
        /// <param name="ShippableItem">Initial value of the ShippableItem property.</param>
        /// <param name="BillMeLater">Initial value of the BillMeLater property.</param>
        /// <param name="TimeZoneId">Initial value of the TimeZoneId property.</param>
        /// <param name="FacilityAddress">Initial value of the FacilityAddress property.</param>
        /// <param name="MeetingLocation">Initial value of the MeetingLocation property.</param>
        /// <param name="ParentProductID">Initial value of the ParentProductID property.</param>
        /// <param name="ProductURL">Initial value of the ProductURL property.</param>
        /// <param name="IsProductWebEnabled">Initial value of the IsProductWebEnabled property.</param>
        /// <param name="NomineeLastFirstName">Initial value of the NomineeLastFirstName property.</param>
        /// <param name="EligibleForFreeShipping">Initial value of the EligibleForFreeShipping property.</param>
        /// <param name="PackageDiscountPct">Initial value of the PackageDiscountPct property.</param>
        /// <param name="ShipAddressShort">Initial value of the ShipAddressShort property.</param>
        /// <param name="TributeTypeCode">Initial value of the TributeTypeCode property.</param>
        /// <param name="InTributeToDesc">Initial value of the InTributeToDesc property.</param>
        /// <param name="PayFrequencyCode">Initial value of the PayFrequencyCode property.</param>
        /// <param name="PledgePeriods">Initial value of the PledgePeriods property.</param>
        /// <param name="RecurringGiftFlag">Initial value of the RecurringGiftFlag property.</param>
        /// <param name="ProductTypeCode">Initial value of the ProductTypeCode property.</param>
        /// <param name="IsDonationProduct">Initial value of the IsDonationProduct property.</param>
        /// <param name="AnonymousFlag">Initial value of the AnonymousFlag property.</param>
        /// <param name="ListDonorAs">Initial value of the ListDonorAs property.</param>
        /// <param name="AppealCode">Initial value of the AppealCode property.</param>
        /// <param name="MatchingGiftEmployer">Initial value of the MatchingGiftEmployer property.</param>
        /// <param name="MatchingGiftEmployee">Initial value of the MatchingGiftEmployee property.</param>
        /// <param name="HidePaypalOption">Initial value of the HidePaypalOption property.</param>
        /// <param name="QuestionnaireExist">Initial value of the QuestionnaireExist property.</param>
        public static ShoppingCartOrderDetail CreateShoppingCartOrderDetail(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNumber, global::System.Int16 OrderLineNumber, global::System.Int16 RelatedLineNumber, global::System.String ShipMasterCustomerID, global::System.Int16 ShipSubCustomerID, global::System.String ShipCustomerName, global::System.Int64 ShipAddressID, global::System.String ShipAddressTypeCode, global::System.String ShipAddressStatusCode, global::System.String ShipAddress, global::System.Int64 ProductID, global::System.Int64 UmbrellaProductID, global::System.String Description, global::System.String Subsystem, global::System.Int16 Quantity, global::System.Decimal UnitPrice, global::System.Decimal TotalAmount, global::System.Decimal PackageUnitPrice, global::System.String RateCodeDescription, global::System.String Status, global::System.String ShoppingCartTag, global::System.DateTime BeginDate, global::System.DateTime EndDate, global::System.String DeliveryMethodCode, global::System.String ShipViaCode, global::System.String ShipViaDescription, global::System.String SegmentQualifier1, global::System.String SegmentName, global::System.String UmbrellaOption1, global::System.String UmbrellaOption2, global::System.String OnlineContentURL, global::System.Boolean AllowHotelReservation, global::System.Boolean ShippableItem, global::System.Boolean BillMeLater, global::System.String TimeZoneId, global::System.String FacilityAddress, global::System.String MeetingLocation, global::System.Int64 ParentProductID, global::System.String ProductURL, global::System.Boolean IsProductWebEnabled, global::System.String NomineeLastFirstName, global::System.Boolean EligibleForFreeShipping, global::System.Decimal PackageDiscountPct, global::System.String ShipAddressShort, global::System.String TributeTypeCode, global::System.String InTributeToDesc, global::System.String PayFrequencyCode, global::System.Int32 PledgePeriods, global::System.Boolean RecurringGiftFlag, global::System.String ProductTypeCode, global::System.Boolean IsDonationProduct, global::System.Boolean AnonymousFlag, global::System.String ListDonorAs, global::System.String AppealCode, global::System.String MatchingGiftEmployer, global::System.String MatchingGiftEmployee, global::System.Boolean HidePaypalOption, global::System.Boolean QuestionnaireExist)
        {
            // The instance comes from the implicit parameterless constructor, so every backing
            // field starts at its default: null for each string and for each Nullable field. Each
            // following assignment goes through the public setter, not the field, so the equality
            // check, the change notifications and SetValidValue run just as they would for any
            // later edit.
            ShoppingCartOrderDetail shoppingCartOrderDetail = new ShoppingCartOrderDetail();
            // InternalKey is the only property marked as entity key and non-nullable. Passing null
            // here does not throw: the fresh field is already null, the setter's inequality test
            // is false, and SetValidValue is never reached, so the object leaves the factory with
            // a null key.
            shoppingCartOrderDetail.InternalKey = InternalKey;
            // NavigationKey and the other string arguments may be null. On the fresh instance a
            // null skips the setter, because it equals the default field, so no notifications are
            // raised for it. Any non-null string, even an empty one, differs from null and is
            // stored and reported.
            shoppingCartOrderDetail.NavigationKey = NavigationKey;
            shoppingCartOrderDetail.OrderNumber = OrderNumber;
            // The factory takes a plain Int16 while the property is Nullable<Int16>. The implicit
            // lift means every value-typed property set here ends up non-null; a null can only
            // come from assigning the property afterwards. A caller holding an int must cast
            // first, and in an unchecked context (short)40000 wraps to -25536 before it ever
            // reaches the setter.
            shoppingCartOrderDetail.OrderLineNumber = OrderLineNumber;
            shoppingCartOrderDetail.RelatedLineNumber = RelatedLineNumber;
            shoppingCartOrderDetail.ShipMasterCustomerID = ShipMasterCustomerID;
            // ShipSubCustomerID arrives as Int16 like the line numbers, so an argument of 0
            // becomes a stored 0 rather than null. To leave it null after the factory returns,
            // assign null to the property itself.
            shoppingCartOrderDetail.ShipSubCustomerID = ShipSubCustomerID;
            shoppingCartOrderDetail.ShipCustomerName = ShipCustomerName;
            // Int64 arguments such as this one and the product identifiers go in unchanged. A 0 is
            // stored as 0, not treated as missing, because the lifted comparison null != 0 is true
            // and the setter records the change.
            shoppingCartOrderDetail.ShipAddressID = ShipAddressID;
            shoppingCartOrderDetail.ShipAddressTypeCode = ShipAddressTypeCode;
            shoppingCartOrderDetail.ShipAddressStatusCode = ShipAddressStatusCode;
            shoppingCartOrderDetail.ShipAddress = ShipAddress;
            shoppingCartOrderDetail.ProductID = ProductID;
            shoppingCartOrderDetail.UmbrellaProductID = UmbrellaProductID;
            shoppingCartOrderDetail.Description = Description;
            shoppingCartOrderDetail.Subsystem = Subsystem;
            // Quantity is an Int16 with no sign or range check in either the factory or the
            // setter, so a negative count such as -1 passes straight into the entity.
            shoppingCartOrderDetail.Quantity = Quantity;
            shoppingCartOrderDetail.UnitPrice = UnitPrice;
            // UnitPrice, TotalAmount and PackageUnitPrice are stored as given. Nothing in this
            // class derives TotalAmount from Quantity and UnitPrice, so Quantity 3 with UnitPrice
            // 12.50 does not by itself produce a TotalAmount of 37.50; the caller's figure is what
            // is kept.
            shoppingCartOrderDetail.TotalAmount = TotalAmount;
            shoppingCartOrderDetail.PackageUnitPrice = PackageUnitPrice;
            shoppingCartOrderDetail.RateCodeDescription = RateCodeDescription;
            shoppingCartOrderDetail.Status = Status;
            shoppingCartOrderDetail.ShoppingCartTag = ShoppingCartTag;
            // BeginDate and EndDate are stored independently. No ordering between them is checked
            // here, so an EndDate earlier than BeginDate is accepted as given.
            shoppingCartOrderDetail.BeginDate = BeginDate;
            shoppingCartOrderDetail.EndDate = EndDate;
            shoppingCartOrderDetail.DeliveryMethodCode = DeliveryMethodCode;
            shoppingCartOrderDetail.ShipViaCode = ShipViaCode;
            shoppingCartOrderDetail.ShipViaDescription = ShipViaDescription;
            shoppingCartOrderDetail.SegmentQualifier1 = SegmentQualifier1;
            shoppingCartOrderDetail.SegmentName = SegmentName;
            shoppingCartOrderDetail.UmbrellaOption1 = UmbrellaOption1;
            shoppingCartOrderDetail.UmbrellaOption2 = UmbrellaOption2;
            shoppingCartOrderDetail.OnlineContentURL = OnlineContentURL;
            // Boolean arguments become Nullable<Boolean>. A false is stored as a real false,
            // distinct from the null a property holds when never set, because null != false makes
            // the setter run and record it.
            shoppingCartOrderDetail.AllowHotelReservation = AllowHotelReservation;
            shoppingCartOrderDetail.ShippableItem = ShippableItem;
            shoppingCartOrderDetail.BillMeLater = BillMeLater;
            shoppingCartOrderDetail.TimeZoneId = TimeZoneId;
            shoppingCartOrderDetail.FacilityAddress = FacilityAddress;
            shoppingCartOrderDetail.MeetingLocation = MeetingLocation;
            shoppingCartOrderDetail.ParentProductID = ParentProductID;
            shoppingCartOrderDetail.ProductURL = ProductURL;
            shoppingCartOrderDetail.IsProductWebEnabled = IsProductWebEnabled;
            shoppingCartOrderDetail.NomineeLastFirstName = NomineeLastFirstName;
            shoppingCartOrderDetail.EligibleForFreeShipping = EligibleForFreeShipping;
            // The decimal is stored exactly as passed. Values of 10 and 0.10 are both accepted,
            // since nothing here fixes whether the percentage is a whole number or a fraction.
            shoppingCartOrderDetail.PackageDiscountPct = PackageDiscountPct;
            shoppingCartOrderDetail.ShipAddressShort = ShipAddressShort;
            shoppingCartOrderDetail.TributeTypeCode = TributeTypeCode;
            shoppingCartOrderDetail.InTributeToDesc = InTributeToDesc;
            shoppingCartOrderDetail.PayFrequencyCode = PayFrequencyCode;
            // PledgePeriods is the only Int32 argument. It is stored with no range check, so 0 or
            // a negative count passes through unchanged.
            shoppingCartOrderDetail.PledgePeriods = PledgePeriods;
            shoppingCartOrderDetail.RecurringGiftFlag = RecurringGiftFlag;
            shoppingCartOrderDetail.ProductTypeCode = ProductTypeCode;
            shoppingCartOrderDetail.IsDonationProduct = IsDonationProduct;
            shoppingCartOrderDetail.AnonymousFlag = AnonymousFlag;
            shoppingCartOrderDetail.ListDonorAs = ListDonorAs;
            shoppingCartOrderDetail.AppealCode = AppealCode;
            shoppingCartOrderDetail.MatchingGiftEmployer = MatchingGiftEmployer;
            shoppingCartOrderDetail.MatchingGiftEmployee = MatchingGiftEmployee;
            shoppingCartOrderDetail.HidePaypalOption = HidePaypalOption;
            // None of the setters reads another property, so the order of these assignments
            // changes only the order of notifications, not the resulting values.
            shoppingCartOrderDetail.QuestionnaireExist = QuestionnaireExist;
            // The instance is returned without touching any navigation collection or the Details
            // reference; those stay empty until filled through the relationship manager.
            return shoppingCartOrderDetail;
        }
        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// There are no comments for InternalKey in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            // Returns the backing field directly with no conversion, so the value is null until
            // something assigns a key.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares content ordinally. Assigning an equal string from
                // another source counts as no change and raises nothing, while a case difference
                // such as "abc" versus "ABC" does count as a change.
                if (_InternalKey != value)
                {
                    // Raised before the field changes so listeners can read the old value. The
                    // string must name this property exactly, since notifications are matched by
                    // that name.
                    ReportPropertyChanging("InternalKey");
                    // SetValidValue with isNullable false throws a ConstraintException when handed
                    // null. That is how the key rejects a null replacing an existing key; any
                    // non-null string is returned and stored unchanged.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // Raised only after the field holds the new value, so handlers that read
                    // InternalKey see the update. If SetValidValue throws, this line is skipped
                    // and the field keeps its old value, even though the changing notice has
                    // already gone out.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing store for the entity key. It starts null on each new instance and is written
        /// only by the setter above.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// There are no comments for NavigationKey in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // The guard is what keeps repeated writes of the same value from raising
                // notifications; removing it would report a change on every assignment, even an
                // identical one.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // Unlike the key, this string passes isNullable true, so null is accepted and
                    // stored. Assigning null over "X" runs both notifications and clears the
                    // field.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// Holds whatever string was last accepted, null included; no default other than null is
        /// set anywhere in this class.
        /// </summary>
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// There are no comments for OrderNumber in the schema.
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
                // Same ordinal comparison as the key: "A1" and "a1" are different values here, so
                // changing only the case of an order number is reported as a change.
                if (_OrderNumber != value)
                {
                    ReportPropertyChanging("OrderNumber");
                    // Accepts null like the other optional strings; no format or length is
                    // enforced in the setter, so any string reaches the field.
                    _OrderNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }
        private global::System.String _OrderNumber;
    
        /// <summary>
        /// There are no comments for OrderLineNumber in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int16> OrderLineNumber
        {
            // Returns the Nullable directly; callers must check HasValue or use a default before
            // treating it as a number.
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // Lifted comparison on Nullable<Int16>: null against null is equal, null against 5
                // is unequal, and 5 against 5 is equal. Writing the same line number twice raises
                // notifications only the first time.
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    // The Nullable overload of SetValidValue takes no isNullable flag and returns
                    // the value as given, so null is accepted for this property.
                    _OrderLineNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        /// <summary>
        /// A null here is distinct from 0, which the comparison above treats as a different value.
        /// </summary>
        private global::System.Nullable<global::System.Int16> _OrderLineNumber;
    
        /// <summary>
        /// There are no comments for RelatedLineNumber in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int16> RelatedLineNumber
        {
            get
            {
                return _RelatedLineNumber;
            }
            set
            {
                // Stored independently of OrderLineNumber; nothing here checks that it refers to
                // an existing line, so any Int16 or null is kept.
                if (_RelatedLineNumber != value)
                {
                    ReportPropertyChanging("RelatedLineNumber");
                    _RelatedLineNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RelatedLineNumber");
                }
            }
        }
        /// <summary>
        /// Starts null and stays null unless the factory or a caller sets it.
        /// </summary>
        private global::System.Nullable<global::System.Int16> _RelatedLineNumber;
    
        /// <summary>
        /// There are no comments for ShipMasterCustomerID in the schema.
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
                // An empty string and null are different values here: changing "" to null, or null
                // to "", counts as a change and fires both notifications.
                if (_ShipMasterCustomerID != value)
                {
                    ReportPropertyChanging("ShipMasterCustomerID");
                    _ShipMasterCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerID");
                }
            }
        }
        private global::System.String _ShipMasterCustomerID;
    
        /// <summary>
        /// There are no comments for ShipSubCustomerID in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int16> ShipSubCustomerID
        {
            get
            {
                return _ShipSubCustomerID;
            }
            set
            {
                // The Nullable comparison means replacing 0 with null is a change; the field is
                // not coerced back to 0.
                if (_ShipSubCustomerID != value)
                {
                    ReportPropertyChanging("ShipSubCustomerID");
                    _ShipSubCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerID");
                }
            }
        }
        /// <summary>
        /// Holds null whenever the property has never been assigned, which the factory cannot
        /// produce because its argument is a plain Int16.
        /// </summary>
        private global::System.Nullable<global::System.Int16> _ShipSubCustomerID;
    
        /// <summary>
        /// There are no comments for ShipCustomerName in the schema.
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
                    ReportPropertyChanging("ShipCustomerName");
                    // Stored without trimming, so "Name" and "Name " are different values and
                    // switching between them raises notifications.
                    _ShipCustomerName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipCustomerName");
                }
            }
        }
        private global::System.String _ShipCustomerName;
    
        /// <summary>
        /// There are no comments for ShipAddressID in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ShipAddressID
        {
            get
            {
                return _ShipAddressID;
            }
            set
            {
                // Int64 comparison is exact; there is no tolerance, so any differing identifier
                // counts as a change.
                if (_ShipAddressID != value)
                {
                    ReportPropertyChanging("ShipAddressID");
                    _ShipAddressID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipAddressID");
                }
            }
        }
        /// <summary>
        /// Null means no value was set, distinct from an identifier of 0.
        /// </summary>
        private global::System.Nullable<global::System.Int64> _ShipAddressID;
    
        /// <summary>
        /// There are no comments for ShipAddressTypeCode in the schema.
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
                    ReportPropertyChanging("ShipAddressTypeCode");
                    // The code string is stored as given; nothing in the setter checks it against
                    // a list of allowed codes.
                    _ShipAddressTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipAddressTypeCode");
                }
            }
        }
        private global::System.String _ShipAddressTypeCode;
    
        /// <summary>
        /// There are no comments for ShipAddressStatusCode in the schema.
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
                // As with the other codes, equality is case-sensitive, so "A" and "a" are
                // different values and switching between them is reported.
                if (_ShipAddressStatusCode != value)
                {
                    ReportPropertyChanging("ShipAddressStatusCode");
                    _ShipAddressStatusCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipAddressStatusCode");
                }
            }
        }
        private global::System.String _ShipAddressStatusCode;
    
        /// <summary>
        /// There are no comments for ShipAddress in the schema.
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
                    ReportPropertyChanging("ShipAddress");
                    // No length limit is applied in the setter, so a long multi-line address is
                    // stored in full, line breaks included.
                    _ShipAddress = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipAddress");
                }
            }
        }
        private global::System.String _ShipAddress;
    
        /// <summary>
        /// There are no comments for ProductID in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                // A change from one product identifier to another, or between a value and null, is
                // reported; the same identifier assigned again is not.
                if (_ProductID != value)
                {
                    ReportPropertyChanging("ProductID");
                    _ProductID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                }
            }
        }
        /// <summary>
        /// Not linked in code to ParentProductID or UmbrellaProductID; each identifier is tracked
        /// on its own.
        /// </summary>
        private global::System.Nullable<global::System.Int64> _ProductID;
    
        /// <summary>
        /// There are no comments for UmbrellaProductID in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> UmbrellaProductID
        {
            get
            {
                return _UmbrellaProductID;
            }
            set
            {
                // Stored independently of ProductID; the two may hold the same value, or either
                // may be null.
                if (_UmbrellaProductID != value)
                {
                    ReportPropertyChanging("UmbrellaProductID");
                    _UmbrellaProductID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UmbrellaProductID");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _UmbrellaProductID;
    
        /// <summary>
        /// There are no comments for Description in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    // Null is accepted, so a line can exist with no description; the setter does
                    // not fall back to any other field.
                    _Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;
    
        /// <summary>
        /// There are no comments for Subsystem in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Subsystem
        {
            get
            {
                return _Subsystem;
            }
            set
            {
                // Stored as a plain string with no check against a set of values; any text,
                // including an empty string, is kept.
                if (_Subsystem != value)
                {
                    ReportPropertyChanging("Subsystem");
                    _Subsystem = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subsystem");
                }
            }
        }
        private global::System.String _Subsystem;
    
        /// <summary>
        /// There are no comments for Quantity in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int16> Quantity
        {
            get
            {
                return _Quantity;
            }
            set
            {
                // Nullable<Int16> comparison: changing 0 to null, or null to 0, counts as a change
                // and raises both notifications.
                if (_Quantity != value)
                {
                    ReportPropertyChanging("Quantity");
                    _Quantity = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Quantity");
                }
            }
        }
        /// <summary>
        /// Range is that of Int16, -32768 to 32767, with null as the extra state for an unset
        /// quantity.
        /// </summary>
        private global::System.Nullable<global::System.Int16> _Quantity;
    
        /// <summary>
        /// There are no comments for UnitPrice in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> UnitPrice
        {
            get
            {
                return _UnitPrice;
            }
            set
            {
                // Decimal equality ignores scale: with 1.0 stored, assigning 1.00 compares equal,
                // so the setter does nothing and the stored value keeps its single decimal place.
                if (_UnitPrice != value)
                {
                    ReportPropertyChanging("UnitPrice");
                    // The value is stored without rounding, so 12.345 stays 12.345 rather than
                    // being cut to two places.
                    _UnitPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UnitPrice");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _UnitPrice;
    
        /// <summary>
        /// There are no comments for TotalAmount in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> TotalAmount
        {
            get
            {
                return _TotalAmount;
            }
            set
            {
                // Same scale rule as UnitPrice: 37.50 and 37.5 are equal here, so replacing one
                // with the other raises no notification.
                if (_TotalAmount != value)
                {
                    ReportPropertyChanging("TotalAmount");
                    _TotalAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalAmount");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _TotalAmount;
    
        /// <summary>
        /// There are no comments for PackageUnitPrice in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> PackageUnitPrice
        {
            get
            {
                return _PackageUnitPrice;
            }
            set
            {
                // Kept separately from UnitPrice; nothing here picks between the two prices or
                // derives one from the other.
                if (_PackageUnitPrice != value)
                {
                    ReportPropertyChanging("PackageUnitPrice");
                    _PackageUnitPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PackageUnitPrice");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _PackageUnitPrice;
    
        /// <summary>
        /// There are no comments for RateCodeDescription in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String RateCodeDescription
        {
            get
            {
                return _RateCodeDescription;
            }
            set
            {
                if (_RateCodeDescription != value)
                {
                    ReportPropertyChanging("RateCodeDescription");
                    // Accepts any string or null; the text is not checked against any rate code
                    // stored in this entity.
                    _RateCodeDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCodeDescription");
                }
            }
        }
        private global::System.String _RateCodeDescription;
    
        /// <summary>
        /// There are no comments for Status in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Status
        {
            get
            {
                return _Status;
            }
            set
            {
                // Status is a free string here, with no allowed set enforced, so a change from "A"
                // to "B" is recorded like any other string change.
                if (_Status != value)
                {
                    ReportPropertyChanging("Status");
                    _Status = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Status");
                }
            }
        }
        private global::System.String _Status;
    
        /// <summary>
        /// There are no comments for ShoppingCartTag in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ShoppingCartTag
        {
            get
            {
                return _ShoppingCartTag;
            }
            set
            {
                // Case and whitespace both count: "tag" and "Tag" differ, and so do "tag" and "tag
                // ".
                if (_ShoppingCartTag != value)
                {
                    ReportPropertyChanging("ShoppingCartTag");
                    _ShoppingCartTag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShoppingCartTag");
                }
            }
        }
        private global::System.String _ShoppingCartTag;
    
        /// <summary>
        /// There are no comments for BeginDate in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> BeginDate
        {
            get
            {
                return _BeginDate;
            }
            set
            {
                // DateTime equality compares ticks only, so a value with identical ticks but a
                // different DateTimeKind counts as no change, and the old Kind is kept.
                if (_BeginDate != value)
                {
                    ReportPropertyChanging("BeginDate");
                    _BeginDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BeginDate");
                }
            }
        }
        /// <summary>
        /// Null means no begin date was given; the factory always supplies one, so a null only
        /// appears when the property is assigned null later.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _BeginDate;
    
        /// <summary>
        /// There are no comments for EndDate in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                // The comparison ignores BeginDate, so setting an EndDate before the current
                // BeginDate is accepted and reported like any other change.
                if (_EndDate != value)
                {
                    ReportPropertyChanging("EndDate");
                    _EndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _EndDate;
    
        /// <summary>
        /// There are no comments for DeliveryMethodCode in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String DeliveryMethodCode
        {
            get
            {
                return _DeliveryMethodCode;
            }
            set
            {
                if (_DeliveryMethodCode != value)
                {
                    ReportPropertyChanging("DeliveryMethodCode");
                    // The code string is stored verbatim; nothing here ties it to ShipViaCode or
                    // ShippableItem.
                    _DeliveryMethodCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DeliveryMethodCode");
                }
            }
        }
        private global::System.String _DeliveryMethodCode;
    
        /// <summary>
        /// There are no comments for ShipViaCode in the schema.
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
                // A change between null and a code, in either direction, is reported; re-assigning
                // the same code is not.
                if (_ShipViaCode != value)
                {
                    ReportPropertyChanging("ShipViaCode");
                    _ShipViaCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipViaCode");
                }
            }
        }
        private global::System.String _ShipViaCode;
    
        /// <summary>
        /// There are no comments for ShipViaDescription in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ShipViaDescription
        {
            get
            {
                return _ShipViaDescription;
            }
            set
            {
                if (_ShipViaDescription != value)
                {
                    ReportPropertyChanging("ShipViaDescription");
                    // Stored independently of ShipViaCode, so the description is not updated when
                    // the code changes.
                    _ShipViaDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipViaDescription");
                }
            }
        }
        private global::System.String _ShipViaDescription;
    
        /// <summary>
        /// There are no comments for SegmentQualifier1 in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentQualifier1
        {
            get
            {
                return _SegmentQualifier1;
            }
            set
            {
                // Any string or null is accepted; nothing here relates it to SegmentName.
                if (_SegmentQualifier1 != value)
                {
                    ReportPropertyChanging("SegmentQualifier1");
                    _SegmentQualifier1 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier1");
                }
            }
        }
        private global::System.String _SegmentQualifier1;
    
        /// <summary>
        /// There are no comments for SegmentName in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentName
        {
            get
            {
                return _SegmentName;
            }
            set
            {
                if (_SegmentName != value)
                {
                    ReportPropertyChanging("SegmentName");
                    // Like the other strings, null and "" are distinct values, so clearing to
                    // either one from the other is reported.
                    _SegmentName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentName");
                }
            }
        }
        private global::System.String _SegmentName;
    
        /// <summary>
        /// There are no comments for UmbrellaOption1 in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String UmbrellaOption1
        {
            get
            {
                return _UmbrellaOption1;
            }
            set
            {
                // Stored as given, with no link in code to UmbrellaProductID or UmbrellaOption2.
                if (_UmbrellaOption1 != value)
                {
                    ReportPropertyChanging("UmbrellaOption1");
                    _UmbrellaOption1 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UmbrellaOption1");
                }
            }
        }
        private global::System.String _UmbrellaOption1;
    
        /// <summary>
        /// There are no comments for UmbrellaOption2 in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String UmbrellaOption2
        {
            get
            {
                return _UmbrellaOption2;
            }
            set
            {
                if (_UmbrellaOption2 != value)
                {
                    ReportPropertyChanging("UmbrellaOption2");
                    // Independent of UmbrellaOption1; both can hold the same text or either can be
                    // null.
                    _UmbrellaOption2 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UmbrellaOption2");
                }
            }
        }
        private global::System.String _UmbrellaOption2;
    
        /// <summary>
        /// There are no comments for OnlineContentURL in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OnlineContentURL
        {
            get
            {
                return _OnlineContentURL;
            }
            set
            {
                if (_OnlineContentURL != value)
                {
                    ReportPropertyChanging("OnlineContentURL");
                    // Stored as plain text; no URL parsing or validation happens in the setter, so
                    // malformed text is kept as is.
                    _OnlineContentURL = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OnlineContentURL");
                }
            }
        }
        private global::System.String _OnlineContentURL;
    
        /// <summary>
        /// There are no comments for AllowHotelReservation in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AllowHotelReservation
        {
            get
            {
                return _AllowHotelReservation;
            }
            set
            {
                // Nullable<Boolean> has three states: null, false and true. Moving between any two
                // of them counts as a change.
                if (_AllowHotelReservation != value)
                {
                    ReportPropertyChanging("AllowHotelReservation");
                    _AllowHotelReservation = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowHotelReservation");
                }
            }
        }
        /// <summary>
        /// Null means the flag was never set, which callers may need to treat differently from
        /// false.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _AllowHotelReservation;
    
        /// <summary>
        /// There are no comments for ShippableItem in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> ShippableItem
        {
            get
            {
                return _ShippableItem;
            }
            set
            {
                // Not linked in code to the shipping fields, so a line with ShippableItem false
                // can still carry ShipViaCode and ShipAddress values.
                if (_ShippableItem != value)
                {
                    ReportPropertyChanging("ShippableItem");
                    _ShippableItem = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShippableItem");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _ShippableItem;
    
        /// <summary>
        /// There are no comments for BillMeLater in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> BillMeLater
        {
            get
            {
                return _BillMeLater;
            }
            set
            {
                if (_BillMeLater != value)
                {
                    ReportPropertyChanging("BillMeLater");
                    // Replacing false with null is a change and raises notifications; the setter
                    // does not treat null as false.
                    _BillMeLater = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillMeLater");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _BillMeLater;
    
        /// <summary>
        /// There are no comments for TimeZoneId in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String TimeZoneId
        {
            get
            {
                return _TimeZoneId;
            }
            set
            {
                // Stored as plain text; nothing in the setter checks that it names a known time
                // zone, and it is not applied to BeginDate or EndDate.
                if (_TimeZoneId != value)
                {
                    ReportPropertyChanging("TimeZoneId");
                    _TimeZoneId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TimeZoneId");
                }
            }
        }
        private global::System.String _TimeZoneId;
    
        /// <summary>
        /// There are no comments for FacilityAddress in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FacilityAddress
        {
            get
            {
                return _FacilityAddress;
            }
            set
            {
                if (_FacilityAddress != value)
                {
                    ReportPropertyChanging("FacilityAddress");
                    // No length or format check, so a multi-line address or an empty string is
                    // kept as given.
                    _FacilityAddress = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FacilityAddress");
                }
            }
        }
        private global::System.String _FacilityAddress;
    
        /// <summary>
        /// There are no comments for MeetingLocation in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MeetingLocation
        {
            get
            {
                return _MeetingLocation;
            }
            set
            {
                // Stored independently of FacilityAddress; neither field is derived from the
                // other.
                if (_MeetingLocation != value)
                {
                    ReportPropertyChanging("MeetingLocation");
                    _MeetingLocation = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MeetingLocation");
                }
            }
        }
        private global::System.String _MeetingLocation;
    
        /// <summary>
        /// There are no comments for ParentProductID in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ParentProductID
        {
            get
            {
                return _ParentProductID;
            }
            set
            {
                // Int64 identifier compared exactly; 0 and null are different values here.
                if (_ParentProductID != value)
                {
                    ReportPropertyChanging("ParentProductID");
                    _ParentProductID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ParentProductID");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ParentProductID;
    
        /// <summary>
        /// There are no comments for ProductURL in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ProductURL
        {
            get
            {
                return _ProductURL;
            }
            set
            {
                if (_ProductURL != value)
                {
                    ReportPropertyChanging("ProductURL");
                    // Stored as given, with no URL validation, and not derived from ProductID or
                    // OnlineContentURL.
                    _ProductURL = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductURL");
                }
            }
        }
        private global::System.String _ProductURL;
    
        /// <summary>
        /// There are no comments for IsProductWebEnabled in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IsProductWebEnabled
        {
            get
            {
                return _IsProductWebEnabled;
            }
            set
            {
                // Three-state flag; assigning null over true is reported as a change and leaves
                // the field null.
                if (_IsProductWebEnabled != value)
                {
                    ReportPropertyChanging("IsProductWebEnabled");
                    _IsProductWebEnabled = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsProductWebEnabled");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsProductWebEnabled;
    
        /// <summary>
        /// There are no comments for NomineeLastFirstName in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NomineeLastFirstName
        {
            get
            {
                return _NomineeLastFirstName;
            }
            set
            {
                if (_NomineeLastFirstName != value)
                {
                    ReportPropertyChanging("NomineeLastFirstName");
                    // Stored verbatim, so no reordering or splitting of name parts happens in the
                    // setter.
                    _NomineeLastFirstName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NomineeLastFirstName");
                }
            }
        }
        private global::System.String _NomineeLastFirstName;
    
        /// <summary>
        /// There are no comments for EligibleForFreeShipping in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> EligibleForFreeShipping
        {
            get
            {
                return _EligibleForFreeShipping;
            }
            set
            {
                // Not tied in code to ShippableItem or any amount; each flag is tracked on its
                // own.
                if (_EligibleForFreeShipping != value)
                {
                    ReportPropertyChanging("EligibleForFreeShipping");
                    _EligibleForFreeShipping = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EligibleForFreeShipping");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _EligibleForFreeShipping;
    
        /// <summary>
        /// There are no comments for PackageDiscountPct in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> PackageDiscountPct
        {
            get
            {
                return _PackageDiscountPct;
            }
            set
            {
                // Decimal equality ignores scale, so 15 and 15.00 compare equal and the second
                // assignment is skipped. No range is enforced, so values above 100 or below 0 are
                // kept.
                if (_PackageDiscountPct != value)
                {
                    ReportPropertyChanging("PackageDiscountPct");
                    _PackageDiscountPct = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PackageDiscountPct");
                }
            }
        }
        /// <summary>
        /// Null means no discount value was given, distinct from a discount of 0.
        /// </summary>
        private global::System.Nullable<global::System.Decimal> _PackageDiscountPct;
    
        /// <summary>
        /// There are no comments for ShipAddressShort in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ShipAddressShort
        {
            get
            {
                return _ShipAddressShort;
            }
            set
            {
                // Stored independently of ShipAddress; neither is derived from the other when one
                // changes.
                if (_ShipAddressShort != value)
                {
                    ReportPropertyChanging("ShipAddressShort");
                    _ShipAddressShort = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipAddressShort");
                }
            }
        }
        private global::System.String _ShipAddressShort;
    
        /// <summary>
        /// There are no comments for TributeTypeCode in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String TributeTypeCode
        {
            get
            {
                return _TributeTypeCode;
            }
            set
            {
                if (_TributeTypeCode != value)
                {
                    ReportPropertyChanging("TributeTypeCode");
                    // Code stored as given; a change only in case, such as "m" to "M", is
                    // reported.
                    _TributeTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TributeTypeCode");
                }
            }
        }
        private global::System.String _TributeTypeCode;
    
        /// <summary>
        /// There are no comments for InTributeToDesc in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InTributeToDesc
        {
            get
            {
                return _InTributeToDesc;
            }
            set
            {
                // Any string or null is accepted, whatever TributeTypeCode holds.
                if (_InTributeToDesc != value)
                {
                    ReportPropertyChanging("InTributeToDesc");
                    _InTributeToDesc = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("InTributeToDesc");
                }
            }
        }
        private global::System.String _InTributeToDesc;
    
        /// <summary>
        /// There are no comments for PayFrequencyCode in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PayFrequencyCode
        {
            get
            {
                return _PayFrequencyCode;
            }
            set
            {
                if (_PayFrequencyCode != value)
                {
                    ReportPropertyChanging("PayFrequencyCode");
                    // No check links this code to PledgePeriods or RecurringGiftFlag.
                    _PayFrequencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PayFrequencyCode");
                }
            }
        }
        private global::System.String _PayFrequencyCode;
    
        /// <summary>
        /// There are no comments for PledgePeriods in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> PledgePeriods
        {
            get
            {
                return _PledgePeriods;
            }
            set
            {
                // Nullable<Int32> comparison: null against 0 is unequal, so setting 0 on an unset
                // property records a change.
                if (_PledgePeriods != value)
                {
                    ReportPropertyChanging("PledgePeriods");
                    _PledgePeriods = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PledgePeriods");
                }
            }
        }
        /// <summary>
        /// Holds null until a value is assigned; the range is that of Int32.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _PledgePeriods;
    
        /// <summary>
        /// There are no comments for RecurringGiftFlag in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> RecurringGiftFlag
        {
            get
            {
                return _RecurringGiftFlag;
            }
            set
            {
                // Three-state flag stored as given; not derived from PayFrequencyCode or
                // PledgePeriods.
                if (_RecurringGiftFlag != value)
                {
                    ReportPropertyChanging("RecurringGiftFlag");
                    _RecurringGiftFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RecurringGiftFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _RecurringGiftFlag;
    
        /// <summary>
        /// There are no comments for ProductTypeCode in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ProductTypeCode
        {
            get
            {
                return _ProductTypeCode;
            }
            set
            {
                // Any string or null is accepted; the setter does not compare it with
                // IsDonationProduct.
                if (_ProductTypeCode != value)
                {
                    ReportPropertyChanging("ProductTypeCode");
                    _ProductTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductTypeCode");
                }
            }
        }
        private global::System.String _ProductTypeCode;
    
        /// <summary>
        /// There are no comments for IsDonationProduct in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IsDonationProduct
        {
            get
            {
                return _IsDonationProduct;
            }
            set
            {
                // Independent of ProductTypeCode, so both may be set with no agreement checked
                // between them.
                if (_IsDonationProduct != value)
                {
                    ReportPropertyChanging("IsDonationProduct");
                    _IsDonationProduct = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsDonationProduct");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsDonationProduct;
    
        /// <summary>
        /// There are no comments for AnonymousFlag in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AnonymousFlag
        {
            get
            {
                return _AnonymousFlag;
            }
            set
            {
                // Three-state flag: null, false and true are all kept as distinct values and
                // moving between them is reported.
                if (_AnonymousFlag != value)
                {
                    ReportPropertyChanging("AnonymousFlag");
                    _AnonymousFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AnonymousFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _AnonymousFlag;
    
        /// <summary>
        /// There are no comments for ListDonorAs in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ListDonorAs
        {
            get
            {
                return _ListDonorAs;
            }
            set
            {
                if (_ListDonorAs != value)
                {
                    ReportPropertyChanging("ListDonorAs");
                    // Stored verbatim whatever AnonymousFlag holds; nothing here blanks it when
                    // that flag is true.
                    _ListDonorAs = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ListDonorAs");
                }
            }
        }
        private global::System.String _ListDonorAs;
    
        /// <summary>
        /// There are no comments for AppealCode in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AppealCode
        {
            get
            {
                return _AppealCode;
            }
            set
            {
                // Code stored as given with no lookup; null and "" are distinct values.
                if (_AppealCode != value)
                {
                    ReportPropertyChanging("AppealCode");
                    _AppealCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AppealCode");
                }
            }
        }
        private global::System.String _AppealCode;
    
        /// <summary>
        /// There are no comments for MatchingGiftEmployer in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MatchingGiftEmployer
        {
            get
            {
                return _MatchingGiftEmployer;
            }
            set
            {
                // Stored independently of MatchingGiftEmployee; either may be set without the
                // other.
                if (_MatchingGiftEmployer != value)
                {
                    ReportPropertyChanging("MatchingGiftEmployer");
                    _MatchingGiftEmployer = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MatchingGiftEmployer");
                }
            }
        }
        private global::System.String _MatchingGiftEmployer;
    
        /// <summary>
        /// There are no comments for MatchingGiftEmployee in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MatchingGiftEmployee
        {
            get
            {
                return _MatchingGiftEmployee;
            }
            set
            {
                if (_MatchingGiftEmployee != value)
                {
                    ReportPropertyChanging("MatchingGiftEmployee");
                    // Accepts null like the other optional strings, with no length limit applied
                    // in the setter.
                    _MatchingGiftEmployee = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MatchingGiftEmployee");
                }
            }
        }
        private global::System.String _MatchingGiftEmployee;
    
        /// <summary>
        /// There are no comments for HidePaypalOption in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> HidePaypalOption
        {
            get
            {
                return _HidePaypalOption;
            }
            set
            {
                // Three-state flag; the setter does not read any payment field, it only records
                // the value.
                if (_HidePaypalOption != value)
                {
                    ReportPropertyChanging("HidePaypalOption");
                    _HidePaypalOption = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("HidePaypalOption");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _HidePaypalOption;
    
        /// <summary>
        /// There are no comments for QuestionnaireExist in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> QuestionnaireExist
        {
            get
            {
                return _QuestionnaireExist;
            }
            set
            {
                // Lifted Nullable<Boolean> comparison: true to true raises nothing, null to true
                // raises both notifications.
                if (_QuestionnaireExist != value)
                {
                    ReportPropertyChanging("QuestionnaireExist");
                    _QuestionnaireExist = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("QuestionnaireExist");
                }
            }
        }
        /// <summary>
        /// Backing store for the last scalar property; null until assigned.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _QuestionnaireExist;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ShoppingCartOrderDetailComponentsToShoppingCartOrderComponent", "ShoppingCartOrderComponent")]
        [global::System.Xml.Serialization.XmlArray("Components")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName = "ShoppingCartOrderComponent", Type = typeof(ShoppingCartOrderComponent))]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<ShoppingCartOrderComponent> Components
        {
            // There is no backing field. Each read asks the relationship manager for the
            // collection, so the result reflects the related components currently tracked.
            get
            {
                // The full relationship name is the namespace from the attribute, a dot, then the
                // relationship name: "Milerel.DataServices.EF.Model.OBNORA.DataModel" + "." +
                // "ShoppingCartOrderDetailComponentsToShoppingCartOrderComponent". The second
                // argument is the target role. Both must match the model, or the lookup fails.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ShoppingCartOrderComponent>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderDetailComponentsToShoppingCartOrderComponent", "ShoppingCartOrderComponent");
            }
            set
            {
                // A null assignment is ignored, so Components = null neither clears nor detaches
                // anything; remove items from the collection to empty it. A non-null collection
                // goes to InitializeRelatedCollection, which expects one that is not already
                // initialized for another owner; the DataMember attribute lets DataContract
                // deserialization hand in the collection it rebuilt.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ShoppingCartOrderComponent>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderDetailComponentsToShoppingCartOrderComponent", "ShoppingCartOrderComponent", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ShoppingCartOrderDetailDCDFilesToShoppingCartOrderDCDFile", "ShoppingCartOrderDCDFile")]
        [global::System.Xml.Serialization.XmlArray("DCDFiles")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName = "ShoppingCartOrderDCDFile", Type = typeof(ShoppingCartOrderDCDFile))]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<ShoppingCartOrderDCDFile> DCDFiles
        {
            // The XmlArray name DCDFiles above is only the XML element name and plays no part in
            // this lookup.
            get
            {
                // Same pattern as Components, with its own relationship and role names; a mismatch
                // with the model makes the lookup fail.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ShoppingCartOrderDCDFile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderDetailDCDFilesToShoppingCartOrderDCDFile", "ShoppingCartOrderDCDFile");
            }
            set
            {
                // Null is ignored here as well, so assigning null leaves the current files in
                // place.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ShoppingCartOrderDCDFile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderDetailDCDFilesToShoppingCartOrderDCDFile", "ShoppingCartOrderDCDFile", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ShoppingCartOrderDetailShoppingCartOrderDetailVIToValidationIssue", "ValidationIssue")]
        [global::System.Xml.Serialization.XmlArray("ShoppingCartOrderDetailVI")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName = "ValidationIssue", Type = typeof(ValidationIssue))]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<ValidationIssue> ShoppingCartOrderDetailVI
        {
            // The XML array takes the property's name, with each item written as a ValidationIssue
            // element; the lookup itself goes only by relationship and role names.
            get
            {
                // Returns the collection tracked for this relationship; the XML attributes above
                // change only element names, not which issues are related.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ValidationIssue>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderDetailShoppingCartOrderDetailVIToValidationIssue", "ValidationIssue");
            }
            set
            {
                // Like the other collection setters, null is skipped, and a non-null collection is
                // handed to the relationship manager.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ValidationIssue>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderDetailShoppingCartOrderDetailVIToValidationIssue", "ValidationIssue", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ShoppingCartOrderSummaryOutputDetailsToShoppingCartOrderDetail", "ShoppingCartOrderSummaryOutput")]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public ShoppingCartOrderSummaryOutput Details
        {
            // Details carries XmlIgnore and SoapIgnore, so XML output of a detail omits the parent
            // summary. DataContract serialization keeps it, and IsReference on the class lets that
            // serializer write a repeated object as a reference instead of repeating it.
            get
            {
                // Reads the Value of the reference for this relationship; it is null when no
                // summary is related.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputDetailsToShoppingCartOrderDetail", "ShoppingCartOrderSummaryOutput").Value;
            }
            // Unlike the collection setters, null is not filtered. Assigning null sets the
            // reference Value to null, removing the link to the summary, while a non-null value
            // replaces any existing link.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputDetailsToShoppingCartOrderDetail", "ShoppingCartOrderSummaryOutput").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<ShoppingCartOrderSummaryOutput> DetailsReference
        {
            // Exposes the EntityReference itself rather than its Value, giving callers Load,
            // IsLoaded and EntityKey for the same relationship that Details reads.
            // Browsable(false) keeps it out of design-time property grids.
            get
            {
                // Uses the same relationship and role names as Details, so both properties always
                // describe one link.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputDetailsToShoppingCartOrderDetail", "ShoppingCartOrderSummaryOutput");
            }
            set
            {
                // Null is ignored here too. A non-null reference goes to
                // InitializeRelatedReference, the path DataContract deserialization takes for this
                // DataMember-marked property.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ShoppingCartOrderSummaryOutputDetailsToShoppingCartOrderDetail", "ShoppingCartOrderSummaryOutput", value);
                }
            }
        }

        #endregion

    }

    #endregion
}
#pragma warning restore 1591

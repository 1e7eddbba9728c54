/*
 * Carries the result of a meeting quick-info lookup: product id, name and description, meeting
 * start and end, ListPrice, MemberPrice and YourPrice with a currency symbol, a time zone code, a
 * status string and an operationResult flag. It is an Entity Framework entity type keyed only by
 * InternalKey, and every other property is nullable. The static factory fills all fourteen
 * properties through their setters, and each setter runs the same skip-if-equal, hook, report,
 * validate, store, report, hook sequence, so factory-built values and later assignments are
 * handled alike.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel {
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMeetingQuickInfoOutput")]
    public partial class GetMeetingQuickInfoOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        #region Factory Method
        /// <summary>
        /// Create a new GetMeetingQuickInfoOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        /// <param name="ProductName">Initial value of the ProductName property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="MeetingStartDate">Initial value of the MeetingStartDate property.</param>
        /// <param name="MeetingEndDate">Initial value of the MeetingEndDate property.</param>
        /// <param name="ListPrice">Initial value of the ListPrice property.</param>
        /// <param name="MemberPrice">Initial value of the MemberPrice property.</param>
        /// <param name="CurrencySymbol">Initial value of the CurrencySymbol property.</param>
        /// <param name="YourPrice">Initial value of the YourPrice property.</param>
        /// <param name="TimezoneCode">Initial value of the TimezoneCode property.</param>
        /// <param name="ProductStatusCodeString">Initial value of the ProductStatusCodeString property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetMeetingQuickInfoOutput CreateGetMeetingQuickInfoOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ProductID, global::System.String ProductName, global::System.String Description, global::System.DateTime MeetingStartDate, global::System.DateTime MeetingEndDate, global::System.Decimal ListPrice, global::System.Decimal MemberPrice, global::System.String CurrencySymbol, global::System.Decimal YourPrice, global::System.String TimezoneCode, global::System.String ProductStatusCodeString, global::System.Boolean operationResult) {
            // The DateTime, Decimal and Boolean parameters are non-nullable, so an instance built
            // here always has both dates, all three prices and operationResult set; null for any
            // of them can only come from assigning the property afterwards.
            GetMeetingQuickInfoOutput getMeetingQuickInfoOutput = new GetMeetingQuickInfoOutput();
            // A null InternalKey throws at this first assignment, before any other property has
            // been set.
            getMeetingQuickInfoOutput.InternalKey = InternalKey;
            getMeetingQuickInfoOutput.NavigationKey = NavigationKey;
            // ProductID is a string in this type, while the matching input type takes a 64-bit
            // number; no conversion between the two is done in this class.
            getMeetingQuickInfoOutput.ProductID = ProductID;
            getMeetingQuickInfoOutput.ProductName = ProductName;
            getMeetingQuickInfoOutput.Description = Description;
            // Each DateTime converts implicitly to Nullable<DateTime>; start and end are assigned
            // separately and never compared, so an end earlier than the start is stored as given.
            getMeetingQuickInfoOutput.MeetingStartDate = MeetingStartDate;
            getMeetingQuickInfoOutput.MeetingEndDate = MeetingEndDate;
            getMeetingQuickInfoOutput.ListPrice = ListPrice;
            getMeetingQuickInfoOutput.MemberPrice = MemberPrice;
            getMeetingQuickInfoOutput.CurrencySymbol = CurrencySymbol;
            getMeetingQuickInfoOutput.YourPrice = YourPrice;
            getMeetingQuickInfoOutput.TimezoneCode = TimezoneCode;
            getMeetingQuickInfoOutput.ProductStatusCodeString = ProductStatusCodeString;
            // Even false counts as a change from the initial null field, so the setter reports it
            // and calls both hooks.
            getMeetingQuickInfoOutput.operationResult = operationResult;
            return getMeetingQuickInfoOutput;
        }
        #endregion

        #region Primitive Properties
        
        /// <summary>
        /// There are no comments for Property InternalKey in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                // Comparison is ordinal and case-sensitive; reassigning an equal key does nothing
                // at all, not even the hooks.
                if (_InternalKey != value) {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Non-nullable validation: a null value throws after ReportPropertyChanging
                    // but before the field is written, leaving the previous key in place.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Starts null for instances not built through the factory, until a key is assigned.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Hooks with no body here; without an implementation elsewhere in the partial class their
        /// calls do nothing.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// There are no comments for Property NavigationKey in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Nullable validation: null and empty strings both pass and are stored
                    // unchanged.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();

        /// <summary>
        /// There are no comments for Property ProductID in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ProductID {
            get {
                return _ProductID;
            }
            set {
                // Being a string, ProductID compares by text: "0042" and "42" are different
                // values, so replacing one with the other raises notifications and stores the new
                // text exactly.
                if (_ProductID != value) {
                    OnProductIDChanging(value);
                    ReportPropertyChanging("ProductID");
                    _ProductID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductID");
                    OnProductIDChanged();
                }
            }
        }
        private global::System.String _ProductID;
        partial void OnProductIDChanging(global::System.String value);
        partial void OnProductIDChanged();
    
        /// <summary>
        /// There are no comments for Property ProductName in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ProductName {
            get {
                return _ProductName;
            }
            set {
                // An empty string and null differ under !=, so replacing null with "" raises
                // notifications and stores the empty string rather than null.
                if (_ProductName != value) {
                    OnProductNameChanging(value);
                    ReportPropertyChanging("ProductName");
                    _ProductName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductName");
                    OnProductNameChanged();
                }
            }
        }
        private global::System.String _ProductName;
        partial void OnProductNameChanging(global::System.String value);
        partial void OnProductNameChanged();
    
        /// <summary>
        /// There are no comments for Property Description in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Description {
            get {
                return _Description;
            }
            set {
                if (_Description != value) {
                    OnDescriptionChanging(value);
                    ReportPropertyChanging("Description");
                    // SetValidValue with true applies no length limit, so a description of any
                    // length is stored as given.
                    _Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                    OnDescriptionChanged();
                }
            }
        }
        private global::System.String _Description;
        partial void OnDescriptionChanging(global::System.String value);
        partial void OnDescriptionChanged();
    
        /// <summary>
        /// There are no comments for Property MeetingStartDate in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> MeetingStartDate {
            get {
                return _MeetingStartDate;
            }
            set {
                // Nullable DateTime comparison uses ticks only and ignores Kind, so assigning a
                // UTC value with the same ticks as a stored local value counts as no change and
                // the stored Kind stays.
                if (_MeetingStartDate != value) {
                    OnMeetingStartDateChanging(value);
                    ReportPropertyChanging("MeetingStartDate");
                    // No range check or time zone conversion happens; the date is stored exactly
                    // as passed.
                    _MeetingStartDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingStartDate");
                    OnMeetingStartDateChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _MeetingStartDate;
        partial void OnMeetingStartDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnMeetingStartDateChanged();
    
        /// <summary>
        /// There are no comments for Property MeetingEndDate in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> MeetingEndDate {
            get {
                return _MeetingEndDate;
            }
            set {
                // Uses the same tick-based comparison as the start date; this setter never looks
                // at MeetingStartDate.
                if (_MeetingEndDate != value) {
                    OnMeetingEndDateChanging(value);
                    ReportPropertyChanging("MeetingEndDate");
                    _MeetingEndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingEndDate");
                    OnMeetingEndDateChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _MeetingEndDate;
        partial void OnMeetingEndDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnMeetingEndDateChanged();
    
        /// <summary>
        /// There are no comments for Property ListPrice in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> ListPrice {
            get {
                return _ListPrice;
            }
            set {
                // Decimal equality ignores scale, so assigning 10.00m over a stored 10.0m is no
                // change and the stored value keeps its scale of 10.0.
                if (_ListPrice != value) {
                    OnListPriceChanging(value);
                    ReportPropertyChanging("ListPrice");
                    // The nullable-value overload of SetValidValue makes no null check and returns
                    // the amount as is; negative amounts are not rejected.
                    _ListPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListPrice");
                    OnListPriceChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _ListPrice;
        partial void OnListPriceChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnListPriceChanged();
    
        /// <summary>
        /// There are no comments for Property MemberPrice in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> MemberPrice {
            get {
                return _MemberPrice;
            }
            set {
                // Compared only with its own previous value; nothing here relates MemberPrice to
                // ListPrice or YourPrice.
                if (_MemberPrice != value) {
                    OnMemberPriceChanging(value);
                    ReportPropertyChanging("MemberPrice");
                    _MemberPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberPrice");
                    OnMemberPriceChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _MemberPrice;
        partial void OnMemberPriceChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnMemberPriceChanged();
    
        /// <summary>
        /// There are no comments for Property CurrencySymbol in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CurrencySymbol {
            get {
                return _CurrencySymbol;
            }
            set {
                // Kept as separate text from the numeric prices; no formatting in this class
                // combines symbol and amount.
                if (_CurrencySymbol != value) {
                    OnCurrencySymbolChanging(value);
                    ReportPropertyChanging("CurrencySymbol");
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
        /// There are no comments for Property YourPrice in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> YourPrice {
            get {
                return _YourPrice;
            }
            set {
                // Null to 0m counts as a change, so a missing price and a zero price stay
                // distinguishable after the set.
                if (_YourPrice != value) {
                    OnYourPriceChanging(value);
                    ReportPropertyChanging("YourPrice");
                    _YourPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPrice");
                    OnYourPriceChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _YourPrice;
        partial void OnYourPriceChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnYourPriceChanged();
    
        /// <summary>
        /// There are no comments for Property TimezoneCode in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String TimezoneCode {
            get {
                return _TimezoneCode;
            }
            set {
                // Stored as text next to the dates; the dates are not shifted or converted by this
                // code in this class.
                if (_TimezoneCode != value) {
                    OnTimezoneCodeChanging(value);
                    ReportPropertyChanging("TimezoneCode");
                    _TimezoneCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TimezoneCode");
                    OnTimezoneCodeChanged();
                }
            }
        }
        private global::System.String _TimezoneCode;
        partial void OnTimezoneCodeChanging(global::System.String value);
        partial void OnTimezoneCodeChanged();
    
        /// <summary>
        /// There are no comments for Property ProductStatusCodeString in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ProductStatusCodeString {
            get {
                return _ProductStatusCodeString;
            }
            set {
                // Stored as a raw string; no parsing into a status value happens here, so unknown
                // codes pass through unchanged.
                if (_ProductStatusCodeString != value) {
                    OnProductStatusCodeStringChanging(value);
                    ReportPropertyChanging("ProductStatusCodeString");
                    _ProductStatusCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductStatusCodeString");
                    OnProductStatusCodeStringChanged();
                }
            }
        }
        private global::System.String _ProductStatusCodeString;
        partial void OnProductStatusCodeStringChanging(global::System.String value);
        partial void OnProductStatusCodeStringChanged();
    
        /// <summary>
        /// There are no comments for Property operationResult in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult {
            get {
                return _operationResult;
            }
            set {
                // Three states are possible: null, true and false. Lifted != treats null to false
                // as a change and false to false as none.
                if (_operationResult != value) {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // No null check is made on this overload, so a caller can reset the flag to
                    // null after a result was set.
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Null until set; the factory always sets it to true or false.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion
    }
}

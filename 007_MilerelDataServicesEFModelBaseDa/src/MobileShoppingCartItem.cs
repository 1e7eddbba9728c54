// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.


namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// Flat cart-line entity for the mobile model: scalar properties plus one link to a
    /// MobileGetShoppingCartSummaryOutput. With IsReference=true on the data contract, the
    /// serializer writes an object that is shared within a graph once and refers back to it by id
    /// rather than repeating it.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContract(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileShoppingCartItem")]
    public class MobileShoppingCartItem : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        /// <summary>
        /// Every value-type parameter here is non-nullable, while the matching property is
        /// Nullable&lt;T&gt;. Because of the implicit conversion, an object built here never has a
        /// null number, flag or price; only the string properties can stay null. A caller who wants
        /// a null Quantity or Price must set it after creation.
        /// </summary>
        public static MobileShoppingCartItem CreateMobileShoppingCartItem(string InternalKey, string NavigationKey, long CartItemId, int RelatedCartItemId, string MasterCustomerId, int SubCustomerId, int ProductId, int SubProductId, string ProductType, string Subsystem, string ShortName, string LongName, int Quantity, decimal ListPrice, decimal Price, string RateCode, string RateStructure, bool IsWishList, string AddDate, string ModDate, int MaxBadges, string ShipMasterCustomerId, int ShipSubCustomerId, string ShipCustomerLabelName, int PortalId, bool IsDirectPriceUpdate, bool ComponentExists, string UserDefinedField1, string UserDefinedField2, string UserDefinedField3, string MarketCode, bool HasValidScheduledPrice, int MaximumTickets, string OrderNo, string CurrencyCode, string LockedCurrencyCode, int OrderLineNo, bool MembersOnlyProduct, int CartSessionId, bool IsAutoRenew)
        {
            // The new object starts with every backing field at null. Each setter below compares
            // against that null.
            MobileShoppingCartItem mobileShoppingCartItem = new MobileShoppingCartItem();
            // Values are assigned through the setters, so each step runs its equality check,
            // validation and reports in order. A null InternalKey passes silently because null
            // equals the initial null field.
            mobileShoppingCartItem.InternalKey = InternalKey;
            mobileShoppingCartItem.NavigationKey = NavigationKey;
            // CartItemId is the only 64-bit number here. A long such as 9000000000 is stored
            // unchanged, whereas RelatedCartItemId takes an int.
            mobileShoppingCartItem.CartItemId = CartItemId;
            mobileShoppingCartItem.RelatedCartItemId = RelatedCartItemId;
            mobileShoppingCartItem.MasterCustomerId = MasterCustomerId;
            mobileShoppingCartItem.SubCustomerId = SubCustomerId;
            mobileShoppingCartItem.ProductId = ProductId;
            mobileShoppingCartItem.SubProductId = SubProductId;
            mobileShoppingCartItem.ProductType = ProductType;
            mobileShoppingCartItem.Subsystem = Subsystem;
            mobileShoppingCartItem.ShortName = ShortName;
            mobileShoppingCartItem.LongName = LongName;
            // A Quantity of 0 is still stored. The field is null and 0 != null is true, so the
            // setter runs and the property afterwards reads 0, not null.
            mobileShoppingCartItem.Quantity = Quantity;
            // ListPrice and Price are stored separately, exactly as given. No arithmetic or
            // rounding links them, so Price 9.95 with ListPrice 12.00 stays as those two decimals.
            mobileShoppingCartItem.ListPrice = ListPrice;
            mobileShoppingCartItem.Price = Price;
            mobileShoppingCartItem.RateCode = RateCode;
            mobileShoppingCartItem.RateStructure = RateStructure;
            // A false flag becomes false, not null. false != null is true, so IsWishList reads
            // false after creation.
            mobileShoppingCartItem.IsWishList = IsWishList;
            // AddDate and ModDate are strings. The text passed in is stored with no date parsing
            // or format check.
            mobileShoppingCartItem.AddDate = AddDate;
            mobileShoppingCartItem.ModDate = ModDate;
            mobileShoppingCartItem.MaxBadges = MaxBadges;
            mobileShoppingCartItem.ShipMasterCustomerId = ShipMasterCustomerId;
            mobileShoppingCartItem.ShipSubCustomerId = ShipSubCustomerId;
            mobileShoppingCartItem.ShipCustomerLabelName = ShipCustomerLabelName;
            mobileShoppingCartItem.PortalId = PortalId;
            mobileShoppingCartItem.IsDirectPriceUpdate = IsDirectPriceUpdate;
            mobileShoppingCartItem.ComponentExists = ComponentExists;
            mobileShoppingCartItem.UserDefinedField1 = UserDefinedField1;
            mobileShoppingCartItem.UserDefinedField2 = UserDefinedField2;
            mobileShoppingCartItem.UserDefinedField3 = UserDefinedField3;
            mobileShoppingCartItem.MarketCode = MarketCode;
            mobileShoppingCartItem.HasValidScheduledPrice = HasValidScheduledPrice;
            mobileShoppingCartItem.MaximumTickets = MaximumTickets;
            mobileShoppingCartItem.OrderNo = OrderNo;
            mobileShoppingCartItem.CurrencyCode = CurrencyCode;
            mobileShoppingCartItem.LockedCurrencyCode = LockedCurrencyCode;
            mobileShoppingCartItem.OrderLineNo = OrderLineNo;
            mobileShoppingCartItem.MembersOnlyProduct = MembersOnlyProduct;
            mobileShoppingCartItem.CartSessionId = CartSessionId;
            // After this last assignment, every Nullable<T> property holds its argument's value.
            mobileShoppingCartItem.IsAutoRenew = IsAutoRenew;
            // The returned object is not attached to any context by this method.
            return mobileShoppingCartItem;
        }
        /// <summary>
        /// InternalKey is the entity key (EntityKeyProperty=true) and the only scalar declared
        /// non-nullable. Every other scalar in this class is IsNullable=true.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMember()]
        public string InternalKey {
            get {
                return _InternalKey;
            }
            set {
                // The extra parentheses do not change the meaning. Because string != compares
                // text, "K1" over an equal "K1" skips every line inside the block.
                if ((_InternalKey != value)) {
                    this.ReportPropertyChanging("InternalKey");
                    // With isNullable false, SetValidValue throws a ConstraintException when null
                    // replaces a non-null key. ReportPropertyChanging above has already run by
                    // then, and the field keeps its old text.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// The key's backing store. In this class only the InternalKey getter and setter read or
        /// write it.
        /// </summary>
        private string _InternalKey;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public string NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if ((_NavigationKey != value)) {
                    this.ReportPropertyChanging("NavigationKey");
                    // Unlike InternalKey, NavigationKey accepts null. SetValidValue(value, true)
                    // returns the value whether or not it is null.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
        /// <summary>
        /// CartItemId is nullable in the model even though the factory always supplies a value.
        /// Null can still be set directly, or arrive through the DataMember setter during
        /// deserialization.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<long> CartItemId {
            get {
                return _CartItemId;
            }
            set {
                // This uses the lifted != on Nullable<long>. Null vs 5 and 5 vs 6 are unequal and
                // report a change; 5 vs 5 and null vs null are equal and report nothing.
                if ((_CartItemId != value)) {
                    this.ReportPropertyChanging("CartItemId");
                    // The Nullable overload of SetValidValue takes no isNullable flag, so it
                    // applies no null check to this property.
                    _CartItemId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("CartItemId");
                }
            }
        }
        /// <summary>
        /// Starts as null on each new instance. Until a caller or the factory assigns it, HasValue
        /// is false.
        /// </summary>
        private global::System.Nullable<long> _CartItemId;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<int> RelatedCartItemId {
            get {
                return _RelatedCartItemId;
            }
            set {
                // Same lifted comparison as CartItemId but on int. A RelatedCartItemId of 0
                // differs from null and is reported as a change.
                if ((_RelatedCartItemId != value)) {
                    this.ReportPropertyChanging("RelatedCartItemId");
                    _RelatedCartItemId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("RelatedCartItemId");
                }
            }
        }
        private global::System.Nullable<int> _RelatedCartItemId;
        /// <summary>
        /// MasterCustomerId is text and SubCustomerId is an int. Each is stored on its own, and
        /// nothing here checks that they belong together.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public string MasterCustomerId {
            get {
                return _MasterCustomerId;
            }
            set {
                if ((_MasterCustomerId != value)) {
                    this.ReportPropertyChanging("MasterCustomerId");
                    // Empty text and null are different values. Changing "" to null fails the
                    // equality test, reports a change and stores null.
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private string _MasterCustomerId;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<int> SubCustomerId {
            get {
                return _SubCustomerId;
            }
            set {
                // Setting SubCustomerId to the value it already holds, such as 7 over 7, skips
                // both reports.
                if ((_SubCustomerId != value)) {
                    this.ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.Nullable<int> _SubCustomerId;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<int> ProductId {
            get {
                return _ProductId;
            }
            set {
                if ((_ProductId != value)) {
                    // The name string passed to ReportPropertyChanging and ReportPropertyChanged
                    // must equal the property's own name exactly, here "ProductId", so the reports
                    // refer to this property.
                    this.ReportPropertyChanging("ProductId");
                    _ProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ProductId");
                }
            }
        }
        private global::System.Nullable<int> _ProductId;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<int> SubProductId {
            get {
                return _SubProductId;
            }
            set {
                if ((_SubProductId != value)) {
                    this.ReportPropertyChanging("SubProductId");
                    _SubProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubProductId");
                }
            }
        }
        private global::System.Nullable<int> _SubProductId;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public string ProductType {
            get {
                return _ProductType;
            }
            set {
                if ((_ProductType != value)) {
                    this.ReportPropertyChanging("ProductType");
                    // ProductType and Subsystem are free text. This setter checks against no list
                    // of allowed values, so any string, including null, is accepted.
                    _ProductType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ProductType");
                }
            }
        }
        private string _ProductType;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public string Subsystem {
            get {
                return _Subsystem;
            }
            set {
                if ((_Subsystem != value)) {
                    this.ReportPropertyChanging("Subsystem");
                    _Subsystem = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Subsystem");
                }
            }
        }
        private string _Subsystem;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public string ShortName {
            get {
                return _ShortName;
            }
            set {
                if ((_ShortName != value)) {
                    this.ReportPropertyChanging("ShortName");
                    // No length limit is applied in this setter. A 500-character ShortName is
                    // stored whole, and the same holds for LongName below.
                    _ShortName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ShortName");
                }
            }
        }
        private string _ShortName;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public string LongName {
            get {
                return _LongName;
            }
            set {
                if ((_LongName != value)) {
                    this.ReportPropertyChanging("LongName");
                    _LongName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("LongName");
                }
            }
        }
        private string _LongName;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<int> Quantity {
            get {
                return _Quantity;
            }
            set {
                // Quantity has no range check. A Quantity of -3 is stored and reported like any
                // other change.
                if ((_Quantity != value)) {
                    this.ReportPropertyChanging("Quantity");
                    _Quantity = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("Quantity");
                }
            }
        }
        private global::System.Nullable<int> _Quantity;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<decimal> ListPrice {
            get {
                return _ListPrice;
            }
            set {
                // Decimal equality ignores scale. Assigning 10.00m over a stored 10.0m counts as
                // equal, so nothing is reported and the stored value keeps its scale of one digit.
                if ((_ListPrice != value)) {
                    this.ReportPropertyChanging("ListPrice");
                    _ListPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ListPrice");
                }
            }
        }
        private global::System.Nullable<decimal> _ListPrice;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<decimal> Price {
            get {
                return _Price;
            }
            set {
                if ((_Price != value)) {
                    this.ReportPropertyChanging("Price");
                    // Zero or negative prices pass through unchanged. SetValidValue on
                    // Nullable<decimal> applies no range or precision check.
                    _Price = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("Price");
                }
            }
        }
        private global::System.Nullable<decimal> _Price;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public string RateCode {
            get {
                return _RateCode;
            }
            set {
                if ((_RateCode != value)) {
                    this.ReportPropertyChanging("RateCode");
                    // String comparison here is case-sensitive. Assigning "std" over "STD" counts
                    // as a change for RateCode, and the same applies to RateStructure below.
                    _RateCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RateCode");
                }
            }
        }
        private string _RateCode;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public string RateStructure {
            get {
                return _RateStructure;
            }
            set {
                if ((_RateStructure != value)) {
                    this.ReportPropertyChanging("RateStructure");
                    _RateStructure = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RateStructure");
                }
            }
        }
        private string _RateStructure;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<bool> IsWishList {
            get {
                return _IsWishList;
            }
            set {
                // A Nullable<bool> has three states. Moving from null to false is a reported
                // change, while false to false is not.
                if ((_IsWishList != value)) {
                    this.ReportPropertyChanging("IsWishList");
                    _IsWishList = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IsWishList");
                }
            }
        }
        private global::System.Nullable<bool> _IsWishList;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public string AddDate {
            get {
                return _AddDate;
            }
            set {
                if ((_AddDate != value)) {
                    this.ReportPropertyChanging("AddDate");
                    // Because dates are held as text, equality is textual. Two strings naming the
                    // same moment in different formats count as different values, and a change is
                    // reported.
                    _AddDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("AddDate");
                }
            }
        }
        private string _AddDate;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public string ModDate {
            get {
                return _ModDate;
            }
            set {
                if ((_ModDate != value)) {
                    this.ReportPropertyChanging("ModDate");
                    // No setter in this class updates ModDate when other properties change. It
                    // holds only what a caller assigns.
                    _ModDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ModDate");
                }
            }
        }
        private string _ModDate;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<int> MaxBadges {
            get {
                return _MaxBadges;
            }
            set {
                // MaxBadges has no bound checked here. A negative count such as -1 is stored as
                // given.
                if ((_MaxBadges != value)) {
                    this.ReportPropertyChanging("MaxBadges");
                    _MaxBadges = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("MaxBadges");
                }
            }
        }
        private global::System.Nullable<int> _MaxBadges;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public string ShipMasterCustomerId {
            get {
                return _ShipMasterCustomerId;
            }
            set {
                if ((_ShipMasterCustomerId != value)) {
                    this.ReportPropertyChanging("ShipMasterCustomerId");
                    // The shipping customer fields are separate from MasterCustomerId and
                    // SubCustomerId. They are not filled from those when left null.
                    _ShipMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ShipMasterCustomerId");
                }
            }
        }
        private string _ShipMasterCustomerId;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<int> ShipSubCustomerId {
            get {
                return _ShipSubCustomerId;
            }
            set {
                if ((_ShipSubCustomerId != value)) {
                    this.ReportPropertyChanging("ShipSubCustomerId");
                    _ShipSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ShipSubCustomerId");
                }
            }
        }
        private global::System.Nullable<int> _ShipSubCustomerId;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public string ShipCustomerLabelName {
            get {
                return _ShipCustomerLabelName;
            }
            set {
                if ((_ShipCustomerLabelName != value)) {
                    this.ReportPropertyChanging("ShipCustomerLabelName");
                    // Label text is not trimmed. "Name " and "Name" are different values, and
                    // switching between them reports a change.
                    _ShipCustomerLabelName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ShipCustomerLabelName");
                }
            }
        }
        private string _ShipCustomerLabelName;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<int> PortalId {
            get {
                return _PortalId;
            }
            set {
                if ((_PortalId != value)) {
                    this.ReportPropertyChanging("PortalId");
                    // Setting PortalId from null to 0 is reported, and setting it back to null is
                    // reported again, because 0 != null in both directions.
                    _PortalId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("PortalId");
                }
            }
        }
        private global::System.Nullable<int> _PortalId;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<bool> IsDirectPriceUpdate {
            get {
                return _IsDirectPriceUpdate;
            }
            set {
                if ((_IsDirectPriceUpdate != value)) {
                    this.ReportPropertyChanging("IsDirectPriceUpdate");
                    // IsDirectPriceUpdate and HasValidScheduledPrice are only stored. No code in
                    // this class changes Price or ListPrice in response to either flag.
                    _IsDirectPriceUpdate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IsDirectPriceUpdate");
                }
            }
        }
        private global::System.Nullable<bool> _IsDirectPriceUpdate;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<bool> ComponentExists {
            get {
                return _ComponentExists;
            }
            set {
                if ((_ComponentExists != value)) {
                    this.ReportPropertyChanging("ComponentExists");
                    _ComponentExists = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ComponentExists");
                }
            }
        }
        private global::System.Nullable<bool> _ComponentExists;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public string UserDefinedField1 {
            get {
                return _UserDefinedField1;
            }
            set {
                if ((_UserDefinedField1 != value)) {
                    this.ReportPropertyChanging("UserDefinedField1");
                    // The three user-defined fields follow the same nullable text pattern. Each is
                    // independent of the others and of every other property.
                    _UserDefinedField1 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("UserDefinedField1");
                }
            }
        }
        private string _UserDefinedField1;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public string UserDefinedField2 {
            get {
                return _UserDefinedField2;
            }
            set {
                if ((_UserDefinedField2 != value)) {
                    this.ReportPropertyChanging("UserDefinedField2");
                    _UserDefinedField2 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("UserDefinedField2");
                }
            }
        }
        private string _UserDefinedField2;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public string UserDefinedField3 {
            get {
                return _UserDefinedField3;
            }
            set {
                if ((_UserDefinedField3 != value)) {
                    this.ReportPropertyChanging("UserDefinedField3");
                    _UserDefinedField3 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("UserDefinedField3");
                }
            }
        }
        private string _UserDefinedField3;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public string MarketCode {
            get {
                return _MarketCode;
            }
            set {
                if ((_MarketCode != value)) {
                    this.ReportPropertyChanging("MarketCode");
                    _MarketCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MarketCode");
                }
            }
        }
        private string _MarketCode;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<bool> HasValidScheduledPrice {
            get {
                return _HasValidScheduledPrice;
            }
            set {
                if ((_HasValidScheduledPrice != value)) {
                    this.ReportPropertyChanging("HasValidScheduledPrice");
                    _HasValidScheduledPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("HasValidScheduledPrice");
                }
            }
        }
        private global::System.Nullable<bool> _HasValidScheduledPrice;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<int> MaximumTickets {
            get {
                return _MaximumTickets;
            }
            set {
                // MaximumTickets is never compared with Quantity in this class. A Quantity above
                // it is still accepted.
                if ((_MaximumTickets != value)) {
                    this.ReportPropertyChanging("MaximumTickets");
                    _MaximumTickets = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("MaximumTickets");
                }
            }
        }
        private global::System.Nullable<int> _MaximumTickets;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public string OrderNo {
            get {
                return _OrderNo;
            }
            set {
                if ((_OrderNo != value)) {
                    this.ReportPropertyChanging("OrderNo");
                    // OrderNo is text and OrderLineNo is an int. Either can be null or set on its
                    // own, and nothing checks that a line number comes with an order number.
                    _OrderNo = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrderNo");
                }
            }
        }
        private string _OrderNo;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public string CurrencyCode {
            get {
                return _CurrencyCode;
            }
            set {
                if ((_CurrencyCode != value)) {
                    this.ReportPropertyChanging("CurrencyCode");
                    // CurrencyCode and LockedCurrencyCode are separate values. Setting one never
                    // copies into or compares with the other, so they may hold different codes.
                    _CurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private string _CurrencyCode;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public string LockedCurrencyCode {
            get {
                return _LockedCurrencyCode;
            }
            set {
                if ((_LockedCurrencyCode != value)) {
                    this.ReportPropertyChanging("LockedCurrencyCode");
                    _LockedCurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("LockedCurrencyCode");
                }
            }
        }
        private string _LockedCurrencyCode;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<int> OrderLineNo {
            get {
                return _OrderLineNo;
            }
            set {
                if ((_OrderLineNo != value)) {
                    this.ReportPropertyChanging("OrderLineNo");
                    _OrderLineNo = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("OrderLineNo");
                }
            }
        }
        private global::System.Nullable<int> _OrderLineNo;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<bool> MembersOnlyProduct {
            get {
                return _MembersOnlyProduct;
            }
            set {
                if ((_MembersOnlyProduct != value)) {
                    this.ReportPropertyChanging("MembersOnlyProduct");
                    // MembersOnlyProduct is only stored. No access rule based on it is applied
                    // here.
                    _MembersOnlyProduct = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("MembersOnlyProduct");
                }
            }
        }
        private global::System.Nullable<bool> _MembersOnlyProduct;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<int> CartSessionId {
            get {
                return _CartSessionId;
            }
            set {
                if ((_CartSessionId != value)) {
                    this.ReportPropertyChanging("CartSessionId");
                    // CartSessionId is an int and independent of the long CartItemId. The two are
                    // never checked against each other.
                    _CartSessionId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("CartSessionId");
                }
            }
        }
        private global::System.Nullable<int> _CartSessionId;
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<bool> IsAutoRenew {
            get {
                return _IsAutoRenew;
            }
            set {
                if ((_IsAutoRenew != value)) {
                    this.ReportPropertyChanging("IsAutoRenew");
                    // As with the other flags, null here means unset, which is distinct from
                    // false. Null to false is therefore reported as a change.
                    _IsAutoRenew = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IsAutoRenew");
                }
            }
        }
        private global::System.Nullable<bool> _IsAutoRenew;
        /// <summary>
        /// The link to the summary output is skipped by XmlSerializer and SOAP formatting but kept
        /// as a DataMember. Only data contract serialization carries it, and IsReference on the
        /// class lets a shared output be written once.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetShoppingCartSummaryOutputShoppingCartItemsToMobileShoppingCartItem", "MobileGetShoppingCartSummaryOutput")]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public MobileGetShoppingCartSummaryOutput ShoppingCartItems {
            get {
                // Returns a single related summary output, or null when none is linked. The
                // relationship string and the role "MobileGetShoppingCartSummaryOutput" must match
                // the attribute above for the lookup to resolve.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<MobileGetShoppingCartSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetShoppingCartSummaryOutputShoppingCartItemsToMobileShoppingCartItem", "MobileGetShoppingCartSummaryOutput").Value;
            }
            // Setting Value relinks the item to another output. Setting null removes the link; it
            // does not delete either object.
            set {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<MobileGetShoppingCartSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetShoppingCartSummaryOutputShoppingCartItemsToMobileShoppingCartItem", "MobileGetShoppingCartSummaryOutput").Value = value;
            }
        }
        /// <summary>
        /// Exposes the EntityReference itself for loading and state checks. Browsable(false) keeps
        /// it out of designer property grids.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<MobileGetShoppingCartSummaryOutput> ShoppingCartItemsReference {
            get {
                // Each access asks the RelationshipManager for the reference by name instead of
                // caching it in a field. This class therefore holds no relationship state of its
                // own.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<MobileGetShoppingCartSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetShoppingCartSummaryOutputShoppingCartItemsToMobileShoppingCartItem", "MobileGetShoppingCartSummaryOutput");
            }
            set {
                // Null is ignored, so the current reference stays. Only a non-null reference goes
                // to InitializeRelatedReference, for example when the data contract serializer
                // sets this DataMember while deserializing.
                if ((value != null)) {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.InitializeRelatedReference<MobileGetShoppingCartSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetShoppingCartSummaryOutputShoppingCartItemsToMobileShoppingCartItem", "MobileGetShoppingCartSummaryOutput", value);
                }
            }
        }
    }
}

// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.
using System;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ProductListingItem")]
    [global::System.Serializable]
    public partial class ProductListingItem : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new ProductListingItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        /// <param name="ProductCode">Initial value of the ProductCode property.</param>
        /// <param name="ProductName">Initial value of the ProductName property.</param>
        /// <param name="Subsystem">Initial value of the Subsystem property.</param>
        /// <param name="SmallImageFileName">Initial value of the SmallImageFileName property.</param>
        /// <param name="LargeImageFileName">Initial value of the LargeImageFileName property.</param>
        /// <param name="ListPrice">Initial value of the ListPrice property.</param>
        /// <param name="ListSalePrice">Initial value of the ListSalePrice property.</param>
        /// <param name="MemberPrice">Initial value of the MemberPrice property.</param>
        /// <param name="MemberSalePrice">Initial value of the MemberSalePrice property.</param>
        /// <param name="YourPrice">Initial value of the YourPrice property.</param>
        /// <param name="YourSalePrice">Initial value of the YourSalePrice property.</param>
        /// <param name="SalePriceEndDate">Initial value of the SalePriceEndDate property.</param>
        /// <param name="CurrencySymbol">Initial value of the CurrencySymbol property.</param>
        /// <param name="IsUmbrellaProduct">Initial value of the IsUmbrellaProduct property.</param>
        /// <param name="NumberInStock">Initial value of the NumberInStock property.</param>
        /// <param name="Discontinued">Initial value of the Discontinued property.</param>
        /// <param name="MeetingFull">Initial value of the MeetingFull property.</param>
        /// <param name="BackorderAvailable">Initial value of the BackorderAvailable property.</param>
        /// <param name="MembersOnly">Initial value of the MembersOnly property.</param>
        /// <param name="Rating">Initial value of the Rating property.</param>
        /// <param name="RatingCount">Initial value of the RatingCount property.</param>
        /// <param name="BeginDate">Initial value of the BeginDate property.</param>
        /// <param name="GroupMinListPrice">Initial value of the GroupMinListPrice property.</param>
        /// <param name="GroupMaxListPrice">Initial value of the GroupMaxListPrice property.</param>
        /// <param name="GroupMinMemberPrice">Initial value of the GroupMinMemberPrice property.</param>
        /// <param name="GroupMaxMemberPrice">Initial value of the GroupMaxMemberPrice property.</param>
        /// <param name="DisplayGroupSalePrice">Initial value of the DisplayGroupSalePrice property.</param>
        /// <param name="GroupSaleEndDate">Initial value of the GroupSaleEndDate property.</param>
        /// <param name="MeetingCancelled">Initial value of the MeetingCancelled property.</param>
        /// <param name="PreorderAvailable">Initial value of the PreorderAvailable property.</param>
        /// <param name="MeetingWaitlistAvailable">Initial value of the MeetingWaitlistAvailable property.</param>
        /// <param name="MeetingLimitedSeatsAvailable">Initial value of the MeetingLimitedSeatsAvailable property.</param>
        /// <param name="MeetingAvailableSeatsCount">Initial value of the MeetingAvailableSeatsCount property.</param>
        /// <param name="LimitedQuantityAvailable">Initial value of the LimitedQuantityAvailable property.</param>
        /// <param name="SubscriptionPrintEditionFlag">Initial value of the SubscriptionPrintEditionFlag property.</param>
        /// <param name="SubscriptionDigitalEditionFlag">Initial value of the SubscriptionDigitalEditionFlag property.</param>
        /// <param name="SubscriptionFrequency">Initial value of the SubscriptionFrequency property.</param>
        /// <param name="ShoppingCartTag">Initial value of the ShoppingCartTag property.</param>
        /// <param name="ProductClassCode">Initial value of the ProductClassCode property.</param>
        /// <param name="PackageDiscountPercentage">Initial value of the PackageDiscountPercentage property.</param>
        /// <param name="AvailableDate">Initial value of the AvailableDate property.</param>
        /// <param name="MeetingLocation">Initial value of the MeetingLocation property.</param>
        /// <param name="CECredit">Initial value of the CECredit property.</param>
        /// <param name="EligibleForFreeShipping">Initial value of the EligibleForFreeShipping property.</param>
        /// <param name="PageUrlMask">Initial value of the PageUrlMask property.</param>
        public static ProductListingItem CreateProductListingItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 ProductID, global::System.String ProductCode, global::System.String ProductName, global::System.String Subsystem, global::System.String SmallImageFileName, global::System.String LargeImageFileName, global::System.Decimal ListPrice, global::System.Decimal ListSalePrice, global::System.Decimal MemberPrice, global::System.Decimal MemberSalePrice, global::System.Decimal YourPrice, global::System.Decimal YourSalePrice, global::System.DateTime SalePriceEndDate, global::System.String CurrencySymbol, global::System.Boolean IsUmbrellaProduct, global::System.Int32 NumberInStock, global::System.Boolean Discontinued, global::System.Boolean MeetingFull, global::System.Boolean BackorderAvailable, global::System.Boolean MembersOnly, global::System.Decimal Rating, global::System.Int32 RatingCount, global::System.DateTime BeginDate, global::System.Decimal GroupMinListPrice, global::System.Decimal GroupMaxListPrice, global::System.Decimal GroupMinMemberPrice, global::System.Decimal GroupMaxMemberPrice, global::System.Boolean DisplayGroupSalePrice, global::System.DateTime GroupSaleEndDate, global::System.Boolean MeetingCancelled, global::System.Boolean PreorderAvailable, global::System.Boolean MeetingWaitlistAvailable, global::System.Boolean MeetingLimitedSeatsAvailable, global::System.Int32 MeetingAvailableSeatsCount, global::System.Boolean LimitedQuantityAvailable, global::System.Boolean SubscriptionPrintEditionFlag, global::System.Boolean SubscriptionDigitalEditionFlag, global::System.String SubscriptionFrequency, global::System.String ShoppingCartTag, global::System.String ProductClassCode, global::System.Decimal PackageDiscountPercentage, global::System.DateTime AvailableDate, global::System.String MeetingLocation, global::System.String CECredit, global::System.Boolean EligibleForFreeShipping, global::System.String PageUrlMask)
        {
            // The instance comes from the class's implicit parameterless constructor, so every
            // backing field starts at null. Each following line then assigns through the public
            // setter rather than the field, which means each value goes through the same
            // comparison, partial hook and change-report sequence that a later edit would. An
            // assignment whose value equals the current null field is skipped by that comparison.
            ProductListingItem productListingItem = new ProductListingItem();
            // The key is assigned first. Since _InternalKey starts null, a null argument makes the
            // setter's inequality test false, so the setter body is skipped, including its
            // non-nullable check. A non-null argument such as "K1" differs from null, passes that
            // test, and is validated and stored.
            productListingItem.InternalKey = InternalKey;
            // NavigationKey is nullable in the model, so a null argument is harmless here: null
            // compared with the initial null is not a change, and nothing is reported.
            productListingItem.NavigationKey = NavigationKey;
            // The parameter is a plain Int32, but the property is Nullable<Int32>, so the argument
            // is implicitly wrapped. Passing 0 stores a real 0 rather than leaving the property
            // null. The same widening applies to every Decimal, DateTime and Boolean parameter of
            // this method. To leave one of those properties null, set it back to null after
            // creation or build the object another way.
            productListingItem.ProductID = ProductID;
            productListingItem.ProductCode = ProductCode;
            productListingItem.ProductName = ProductName;
            productListingItem.Subsystem = Subsystem;
            productListingItem.SmallImageFileName = SmallImageFileName;
            productListingItem.LargeImageFileName = LargeImageFileName;
            // A wrapped 0m still differs from the initial null, so even a zero price passes the
            // setter's test and is reported as a change.
            productListingItem.ListPrice = ListPrice;
            productListingItem.ListSalePrice = ListSalePrice;
            productListingItem.MemberPrice = MemberPrice;
            productListingItem.MemberSalePrice = MemberSalePrice;
            productListingItem.YourPrice = YourPrice;
            productListingItem.YourSalePrice = YourSalePrice;
            // The parameter cannot be null, so a caller with no end date still has to supply some
            // DateTime. Whatever it passes, default(DateTime) included, is stored as a real value.
            productListingItem.SalePriceEndDate = SalePriceEndDate;
            productListingItem.CurrencySymbol = CurrencySymbol;
            // The Boolean arguments arrive as true or false, so after this method the tri-state
            // properties hold false rather than null, as far as this method is concerned. Null is
            // reachable only by a later assignment.
            productListingItem.IsUmbrellaProduct = IsUmbrellaProduct;
            productListingItem.NumberInStock = NumberInStock;
            productListingItem.Discontinued = Discontinued;
            productListingItem.MeetingFull = MeetingFull;
            productListingItem.BackorderAvailable = BackorderAvailable;
            productListingItem.MembersOnly = MembersOnly;
            // Rating and RatingCount are assigned independently, and nothing here keeps them
            // consistent. For example, a Rating of 4.5 with a RatingCount of 0 is accepted as
            // given.
            productListingItem.Rating = Rating;
            productListingItem.RatingCount = RatingCount;
            productListingItem.BeginDate = BeginDate;
            productListingItem.GroupMinListPrice = GroupMinListPrice;
            productListingItem.GroupMaxListPrice = GroupMaxListPrice;
            productListingItem.GroupMinMemberPrice = GroupMinMemberPrice;
            productListingItem.GroupMaxMemberPrice = GroupMaxMemberPrice;
            productListingItem.DisplayGroupSalePrice = DisplayGroupSalePrice;
            productListingItem.GroupSaleEndDate = GroupSaleEndDate;
            productListingItem.MeetingCancelled = MeetingCancelled;
            productListingItem.PreorderAvailable = PreorderAvailable;
            productListingItem.MeetingWaitlistAvailable = MeetingWaitlistAvailable;
            productListingItem.MeetingLimitedSeatsAvailable = MeetingLimitedSeatsAvailable;
            // No range is applied to the seat count. A negative number is wrapped and stored
            // exactly as passed.
            productListingItem.MeetingAvailableSeatsCount = MeetingAvailableSeatsCount;
            productListingItem.LimitedQuantityAvailable = LimitedQuantityAvailable;
            productListingItem.SubscriptionPrintEditionFlag = SubscriptionPrintEditionFlag;
            productListingItem.SubscriptionDigitalEditionFlag = SubscriptionDigitalEditionFlag;
            productListingItem.SubscriptionFrequency = SubscriptionFrequency;
            productListingItem.ShoppingCartTag = ShoppingCartTag;
            productListingItem.ProductClassCode = ProductClassCode;
            // The percentage is stored as passed. This code does not decide whether 15 or 0.15
            // means fifteen percent, and it rejects neither.
            productListingItem.PackageDiscountPercentage = PackageDiscountPercentage;
            productListingItem.AvailableDate = AvailableDate;
            productListingItem.MeetingLocation = MeetingLocation;
            productListingItem.CECredit = CECredit;
            productListingItem.EligibleForFreeShipping = EligibleForFreeShipping;
            // The assignments follow parameter order. None of the shown setters reads another
            // property, so the order matters only to hook implementations in another part of this
            // partial class. Such a hook sees earlier properties already set and later ones still
            // at null.
            productListingItem.PageUrlMask = PageUrlMask;
            // The new object is returned without being added to or attached to any context here.
            // Tracking it is left to the caller.
            return productListingItem;
        }

        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            // The getter hands back the backing field directly, with no loading or validation. On
            // an object created without this factory, it can be null.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality here compares by value, ordinally and case-sensitively.
                // Changing "k1" to "K1" counts as a change, while assigning an equal string held
                // in a different instance does not. That equality check keeps the hooks and
                // reports from firing on no-op assignments.
                if (_InternalKey != value)
                {
                    // The Changing hook receives the proposed value while the field still holds
                    // the old one. Because it is a partial method, the compiler removes the call
                    // when no other part of the class supplies a body. If an implementation
                    // throws, nothing after it runs, so the field keeps its old value.
                    OnInternalKeyChanging(value);
                    // Reporting before the write lets listeners capture the old value. The name
                    // string must match the property name exactly, because it identifies the
                    // property.
                    ReportPropertyChanging("InternalKey");
                    // The false argument marks this key property as non-nullable.
                    // StructuralObject.SetValidValue throws System.Data.ConstraintException for a
                    // null string in that case, and the assignment is then abandoned. For any
                    // other string, it returns the value to store.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // The Changed report comes after the field holds the new value, so a listener
                    // reading the property at this point sees the updated key.
                    ReportPropertyChanged("InternalKey");
                    // The Changed hook runs last, after both reports. An implementation can rely
                    // on the new value already being in place.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// The backing field carries no serialization attribute of its own. DataMember is on the
        /// property, so serializers read and write the value through the getter and setter shown
        /// above.
        /// </summary>
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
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
                // Null compared with null is equal, so clearing an already empty NavigationKey
                // reports nothing. Going from "a" to null, or from null to "a", is reported as a
                // change.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true allows null, so SetValidValue returns the string unchanged,
                    // null included.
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
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> ProductID
        {
            get
            {
                // The getter returns the Nullable<Int32> itself. Callers must handle the case
                // where it has no value, for example by using GetValueOrDefault.
                return _ProductID;
            }
            set
            {
                // The inequality on Nullable<Int32> is lifted. Null against 5 is true, 5 against 5
                // is false, and 5 against null is true, so both setting and clearing the ID are
                // reported.
                if (_ProductID != value)
                {
                    OnProductIDChanging(value);
                    ReportPropertyChanging("ProductID");
                    // This overload of SetValidValue takes a nullable value type and has no
                    // nullable flag. No range is checked here, so 0 or a negative ID is stored as
                    // given.
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                    OnProductIDChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _ProductID;
        partial void OnProductIDChanging(Nullable<global::System.Int32> value);
        partial void OnProductIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ProductCode
        {
            get
            {
                return _ProductCode;
            }
            set
            {
                // An empty string and null are different values here. Setting "" on a null
                // ProductCode passes the test and is reported, even though both may look blank in
                // a display.
                if (_ProductCode != value)
                {
                    OnProductCodeChanging(value);
                    ReportPropertyChanging("ProductCode");
                    _ProductCode = StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ProductName
        {
            get
            {
                return _ProductName;
            }
            set
            {
                if (_ProductName != value)
                {
                    OnProductNameChanging(value);
                    ReportPropertyChanging("ProductName");
                    // The name is stored as given. No trimming, length limit or emptiness check
                    // happens in this setter, so "  Widget " keeps its spaces.
                    _ProductName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductName");
                    OnProductNameChanged();
                }
            }
        }
        private global::System.String _ProductName;
        partial void OnProductNameChanging(global::System.String value);
        partial void OnProductNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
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
                if (_Subsystem != value)
                {
                    OnSubsystemChanging(value);
                    ReportPropertyChanging("Subsystem");
                    // Subsystem is a free string in this class. No set of allowed values is
                    // enforced here.
                    _Subsystem = StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SmallImageFileName
        {
            get
            {
                return _SmallImageFileName;
            }
            set
            {
                if (_SmallImageFileName != value)
                {
                    OnSmallImageFileNameChanging(value);
                    ReportPropertyChanging("SmallImageFileName");
                    // The file name is stored as text only. Nothing here checks a path, an
                    // extension or whether the file exists.
                    _SmallImageFileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SmallImageFileName");
                    OnSmallImageFileNameChanged();
                }
            }
        }
        private global::System.String _SmallImageFileName;
        partial void OnSmallImageFileNameChanging(global::System.String value);
        partial void OnSmallImageFileNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String LargeImageFileName
        {
            get
            {
                return _LargeImageFileName;
            }
            set
            {
                if (_LargeImageFileName != value)
                {
                    OnLargeImageFileNameChanging(value);
                    ReportPropertyChanging("LargeImageFileName");
                    // The large and small image names are independent fields, and neither setter
                    // reads the other. Either one can be set while the other stays null.
                    _LargeImageFileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LargeImageFileName");
                    OnLargeImageFileNameChanged();
                }
            }
        }
        private global::System.String _LargeImageFileName;
        partial void OnLargeImageFileNameChanging(global::System.String value);
        partial void OnLargeImageFileNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> ListPrice
        {
            get
            {
                return _ListPrice;
            }
            set
            {
                // Decimal equality ignores trailing zeros. If the field holds 10.0 and 10.00 is
                // assigned, the values compare equal, the setter skips, and the stored value keeps
                // its one-decimal scale. Code that formats with the value's own scale will still
                // show "10.0".
                if (_ListPrice != value)
                {
                    OnListPriceChanging(value);
                    ReportPropertyChanging("ListPrice");
                    // With no range check in this setter, a negative or zero price is accepted and
                    // stored.
                    _ListPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListPrice");
                    OnListPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _ListPrice;
        partial void OnListPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnListPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> ListSalePrice
        {
            get
            {
                return _ListSalePrice;
            }
            set
            {
                // No rule here ties the sale price to the list price. A ListSalePrice of 12 with a
                // ListPrice of 10 is accepted, since each setter compares only its own field.
                if (_ListSalePrice != value)
                {
                    OnListSalePriceChanging(value);
                    ReportPropertyChanging("ListSalePrice");
                    _ListSalePrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListSalePrice");
                    OnListSalePriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _ListSalePrice;
        partial void OnListSalePriceChanging(Nullable<global::System.Decimal> value);
        partial void OnListSalePriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> MemberPrice
        {
            get
            {
                return _MemberPrice;
            }
            set
            {
                // Null and 0m are different values to this comparison. Moving from null to 0 is
                // reported, and moving from 0 back to null is reported too.
                if (_MemberPrice != value)
                {
                    OnMemberPriceChanging(value);
                    ReportPropertyChanging("MemberPrice");
                    _MemberPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberPrice");
                    OnMemberPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _MemberPrice;
        partial void OnMemberPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnMemberPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> MemberSalePrice
        {
            get
            {
                return _MemberSalePrice;
            }
            set
            {
                // The member sale price is stored independently of MemberPrice and of
                // SalePriceEndDate. Whether a sale is current is not worked out anywhere in this
                // class.
                if (_MemberSalePrice != value)
                {
                    OnMemberSalePriceChanging(value);
                    ReportPropertyChanging("MemberSalePrice");
                    _MemberSalePrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberSalePrice");
                    OnMemberSalePriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _MemberSalePrice;
        partial void OnMemberSalePriceChanging(Nullable<global::System.Decimal> value);
        partial void OnMemberSalePriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> YourPrice
        {
            get
            {
                return _YourPrice;
            }
            set
            {
                // YourPrice is a plain stored decimal. This class computes nothing from the list
                // or member prices to fill it in.
                if (_YourPrice != value)
                {
                    OnYourPriceChanging(value);
                    ReportPropertyChanging("YourPrice");
                    _YourPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPrice");
                    OnYourPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _YourPrice;
        partial void OnYourPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnYourPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> YourSalePrice
        {
            get
            {
                return _YourSalePrice;
            }
            set
            {
                // As with the other prices, assigning 5.50 where 5.5 is stored changes nothing,
                // because the two decimals compare equal.
                if (_YourSalePrice != value)
                {
                    OnYourSalePriceChanging(value);
                    ReportPropertyChanging("YourSalePrice");
                    _YourSalePrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourSalePrice");
                    OnYourSalePriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _YourSalePrice;
        partial void OnYourSalePriceChanging(Nullable<global::System.Decimal> value);
        partial void OnYourSalePriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> SalePriceEndDate
        {
            get
            {
                return _SalePriceEndDate;
            }
            set
            {
                // DateTime equality compares ticks only and ignores DateTimeKind. A new value with
                // the same ticks but a different Kind, such as Utc against Local, is treated as
                // unchanged, so the old Kind is kept.
                if (_SalePriceEndDate != value)
                {
                    OnSalePriceEndDateChanging(value);
                    ReportPropertyChanging("SalePriceEndDate");
                    // No ordering is checked against BeginDate or any other date. An end date
                    // earlier than the begin date is stored as given.
                    _SalePriceEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SalePriceEndDate");
                    OnSalePriceEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _SalePriceEndDate;
        partial void OnSalePriceEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnSalePriceEndDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CurrencySymbol
        {
            get
            {
                return _CurrencySymbol;
            }
            set
            {
                // The currency symbol is held as a string beside the prices. No code in this class
                // combines the two or checks the symbol against any list.
                if (_CurrencySymbol != value)
                {
                    OnCurrencySymbolChanging(value);
                    ReportPropertyChanging("CurrencySymbol");
                    _CurrencySymbol = StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsUmbrellaProduct
        {
            get
            {
                return _IsUmbrellaProduct;
            }
            set
            {
                // A Nullable<Boolean> has three states. Going from false to null, or from null to
                // false, counts as a change and is reported, just as true to false does.
                if (_IsUmbrellaProduct != value)
                {
                    OnIsUmbrellaProductChanging(value);
                    ReportPropertyChanging("IsUmbrellaProduct");
                    _IsUmbrellaProduct = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsUmbrellaProduct");
                    OnIsUmbrellaProductChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsUmbrellaProduct;
        partial void OnIsUmbrellaProductChanging(Nullable<global::System.Boolean> value);
        partial void OnIsUmbrellaProductChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> NumberInStock
        {
            get
            {
                return _NumberInStock;
            }
            set
            {
                // A stock count of zero or below is accepted. Nothing here derives
                // BackorderAvailable or LimitedQuantityAvailable from it.
                if (_NumberInStock != value)
                {
                    OnNumberInStockChanging(value);
                    ReportPropertyChanging("NumberInStock");
                    _NumberInStock = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NumberInStock");
                    OnNumberInStockChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _NumberInStock;
        partial void OnNumberInStockChanging(Nullable<global::System.Int32> value);
        partial void OnNumberInStockChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> Discontinued
        {
            get
            {
                return _Discontinued;
            }
            set
            {
                // The availability flags are independent. For example, Discontinued and
                // BackorderAvailable may both be true, because no setter here reads the other
                // flags.
                if (_Discontinued != value)
                {
                    OnDiscontinuedChanging(value);
                    ReportPropertyChanging("Discontinued");
                    _Discontinued = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Discontinued");
                    OnDiscontinuedChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _Discontinued;
        partial void OnDiscontinuedChanging(Nullable<global::System.Boolean> value);
        partial void OnDiscontinuedChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> MeetingFull
        {
            get
            {
                return _MeetingFull;
            }
            set
            {
                // MeetingFull is not computed from MeetingAvailableSeatsCount. Both are stored
                // separately, and the caller has to keep them consistent.
                if (_MeetingFull != value)
                {
                    OnMeetingFullChanging(value);
                    ReportPropertyChanging("MeetingFull");
                    _MeetingFull = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingFull");
                    OnMeetingFullChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _MeetingFull;
        partial void OnMeetingFullChanging(Nullable<global::System.Boolean> value);
        partial void OnMeetingFullChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> BackorderAvailable
        {
            get
            {
                return _BackorderAvailable;
            }
            set
            {
                if (_BackorderAvailable != value)
                {
                    OnBackorderAvailableChanging(value);
                    ReportPropertyChanging("BackorderAvailable");
                    _BackorderAvailable = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BackorderAvailable");
                    OnBackorderAvailableChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _BackorderAvailable;
        partial void OnBackorderAvailableChanging(Nullable<global::System.Boolean> value);
        partial void OnBackorderAvailableChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> MembersOnly
        {
            get
            {
                return _MembersOnly;
            }
            set
            {
                // MembersOnly is stored as a flag only. No check here restricts who can read the
                // member prices.
                if (_MembersOnly != value)
                {
                    OnMembersOnlyChanging(value);
                    ReportPropertyChanging("MembersOnly");
                    _MembersOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembersOnly");
                    OnMembersOnlyChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _MembersOnly;
        partial void OnMembersOnlyChanging(Nullable<global::System.Boolean> value);
        partial void OnMembersOnlyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> Rating
        {
            get
            {
                return _Rating;
            }
            set
            {
                // The rating is a decimal without bounds, so any value, negative or above any
                // scale, is stored as given.
                if (_Rating != value)
                {
                    OnRatingChanging(value);
                    ReportPropertyChanging("Rating");
                    _Rating = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Rating");
                    OnRatingChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _Rating;
        partial void OnRatingChanging(Nullable<global::System.Decimal> value);
        partial void OnRatingChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> RatingCount
        {
            get
            {
                return _RatingCount;
            }
            set
            {
                // Setting RatingCount to the same number it already holds triggers no hooks or
                // reports, because the lifted inequality returns false.
                if (_RatingCount != value)
                {
                    OnRatingCountChanging(value);
                    ReportPropertyChanging("RatingCount");
                    _RatingCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RatingCount");
                    OnRatingCountChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _RatingCount;
        partial void OnRatingCountChanging(Nullable<global::System.Int32> value);
        partial void OnRatingCountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> BeginDate
        {
            get
            {
                return _BeginDate;
            }
            set
            {
                // BeginDate follows the same rule as the other dates. Comparison is by ticks, so a
                // value differing only in Kind is not stored.
                if (_BeginDate != value)
                {
                    OnBeginDateChanging(value);
                    ReportPropertyChanging("BeginDate");
                    _BeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BeginDate");
                    OnBeginDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _BeginDate;
        partial void OnBeginDateChanging(Nullable<global::System.DateTime> value);
        partial void OnBeginDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> GroupMinListPrice
        {
            get
            {
                return _GroupMinListPrice;
            }
            set
            {
                // The group minimum and maximum are separate fields. Setting GroupMinListPrice to
                // 20 while GroupMaxListPrice holds 15 is accepted, because neither setter sees the
                // other field.
                if (_GroupMinListPrice != value)
                {
                    OnGroupMinListPriceChanging(value);
                    ReportPropertyChanging("GroupMinListPrice");
                    _GroupMinListPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupMinListPrice");
                    OnGroupMinListPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _GroupMinListPrice;
        partial void OnGroupMinListPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnGroupMinListPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> GroupMaxListPrice
        {
            get
            {
                return _GroupMaxListPrice;
            }
            set
            {
                if (_GroupMaxListPrice != value)
                {
                    OnGroupMaxListPriceChanging(value);
                    ReportPropertyChanging("GroupMaxListPrice");
                    _GroupMaxListPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupMaxListPrice");
                    OnGroupMaxListPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _GroupMaxListPrice;
        partial void OnGroupMaxListPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnGroupMaxListPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> GroupMinMemberPrice
        {
            get
            {
                return _GroupMinMemberPrice;
            }
            set
            {
                // The member price range for a group is stored like the list price range. No
                // setter here checks that min is at most max.
                if (_GroupMinMemberPrice != value)
                {
                    OnGroupMinMemberPriceChanging(value);
                    ReportPropertyChanging("GroupMinMemberPrice");
                    _GroupMinMemberPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupMinMemberPrice");
                    OnGroupMinMemberPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _GroupMinMemberPrice;
        partial void OnGroupMinMemberPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnGroupMinMemberPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> GroupMaxMemberPrice
        {
            get
            {
                return _GroupMaxMemberPrice;
            }
            set
            {
                if (_GroupMaxMemberPrice != value)
                {
                    OnGroupMaxMemberPriceChanging(value);
                    ReportPropertyChanging("GroupMaxMemberPrice");
                    _GroupMaxMemberPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupMaxMemberPrice");
                    OnGroupMaxMemberPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _GroupMaxMemberPrice;
        partial void OnGroupMaxMemberPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnGroupMaxMemberPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> DisplayGroupSalePrice
        {
            get
            {
                return _DisplayGroupSalePrice;
            }
            set
            {
                // The flag is only stored. No code in this class reads it to choose which prices
                // to display.
                if (_DisplayGroupSalePrice != value)
                {
                    OnDisplayGroupSalePriceChanging(value);
                    ReportPropertyChanging("DisplayGroupSalePrice");
                    _DisplayGroupSalePrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayGroupSalePrice");
                    OnDisplayGroupSalePriceChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _DisplayGroupSalePrice;
        partial void OnDisplayGroupSalePriceChanging(Nullable<global::System.Boolean> value);
        partial void OnDisplayGroupSalePriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> GroupSaleEndDate
        {
            get
            {
                return _GroupSaleEndDate;
            }
            set
            {
                // GroupSaleEndDate is independent of SalePriceEndDate. Changing one leaves the
                // other untouched.
                if (_GroupSaleEndDate != value)
                {
                    OnGroupSaleEndDateChanging(value);
                    ReportPropertyChanging("GroupSaleEndDate");
                    _GroupSaleEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupSaleEndDate");
                    OnGroupSaleEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _GroupSaleEndDate;
        partial void OnGroupSaleEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnGroupSaleEndDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> MeetingCancelled
        {
            get
            {
                return _MeetingCancelled;
            }
            set
            {
                // Setting MeetingCancelled does not clear or change any other meeting field, such
                // as MeetingFull or the seat count.
                if (_MeetingCancelled != value)
                {
                    OnMeetingCancelledChanging(value);
                    ReportPropertyChanging("MeetingCancelled");
                    _MeetingCancelled = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingCancelled");
                    OnMeetingCancelledChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _MeetingCancelled;
        partial void OnMeetingCancelledChanging(Nullable<global::System.Boolean> value);
        partial void OnMeetingCancelledChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> PreorderAvailable
        {
            get
            {
                return _PreorderAvailable;
            }
            set
            {
                // PreorderAvailable and AvailableDate are not linked here. The flag can be true
                // with no date, and the reverse is also accepted.
                if (_PreorderAvailable != value)
                {
                    OnPreorderAvailableChanging(value);
                    ReportPropertyChanging("PreorderAvailable");
                    _PreorderAvailable = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PreorderAvailable");
                    OnPreorderAvailableChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _PreorderAvailable;
        partial void OnPreorderAvailableChanging(Nullable<global::System.Boolean> value);
        partial void OnPreorderAvailableChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> MeetingWaitlistAvailable
        {
            get
            {
                return _MeetingWaitlistAvailable;
            }
            set
            {
                if (_MeetingWaitlistAvailable != value)
                {
                    OnMeetingWaitlistAvailableChanging(value);
                    ReportPropertyChanging("MeetingWaitlistAvailable");
                    _MeetingWaitlistAvailable = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingWaitlistAvailable");
                    OnMeetingWaitlistAvailableChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _MeetingWaitlistAvailable;
        partial void OnMeetingWaitlistAvailableChanging(Nullable<global::System.Boolean> value);
        partial void OnMeetingWaitlistAvailableChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> MeetingLimitedSeatsAvailable
        {
            get
            {
                return _MeetingLimitedSeatsAvailable;
            }
            set
            {
                // The limited-seats flag and the seat count are kept separately. A true flag with
                // a null count is accepted.
                if (_MeetingLimitedSeatsAvailable != value)
                {
                    OnMeetingLimitedSeatsAvailableChanging(value);
                    ReportPropertyChanging("MeetingLimitedSeatsAvailable");
                    _MeetingLimitedSeatsAvailable = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingLimitedSeatsAvailable");
                    OnMeetingLimitedSeatsAvailableChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _MeetingLimitedSeatsAvailable;
        partial void OnMeetingLimitedSeatsAvailableChanging(Nullable<global::System.Boolean> value);
        partial void OnMeetingLimitedSeatsAvailableChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> MeetingAvailableSeatsCount
        {
            get
            {
                return _MeetingAvailableSeatsCount;
            }
            set
            {
                if (_MeetingAvailableSeatsCount != value)
                {
                    OnMeetingAvailableSeatsCountChanging(value);
                    ReportPropertyChanging("MeetingAvailableSeatsCount");
                    // An int? with no range check: 0, a negative number or null can each be
                    // stored.
                    _MeetingAvailableSeatsCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingAvailableSeatsCount");
                    OnMeetingAvailableSeatsCountChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _MeetingAvailableSeatsCount;
        partial void OnMeetingAvailableSeatsCountChanging(Nullable<global::System.Int32> value);
        partial void OnMeetingAvailableSeatsCountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> LimitedQuantityAvailable
        {
            get
            {
                return _LimitedQuantityAvailable;
            }
            set
            {
                // The flag does not read NumberInStock, so the two can disagree without any error
                // here.
                if (_LimitedQuantityAvailable != value)
                {
                    OnLimitedQuantityAvailableChanging(value);
                    ReportPropertyChanging("LimitedQuantityAvailable");
                    _LimitedQuantityAvailable = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LimitedQuantityAvailable");
                    OnLimitedQuantityAvailableChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _LimitedQuantityAvailable;
        partial void OnLimitedQuantityAvailableChanging(Nullable<global::System.Boolean> value);
        partial void OnLimitedQuantityAvailableChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> SubscriptionPrintEditionFlag
        {
            get
            {
                return _SubscriptionPrintEditionFlag;
            }
            set
            {
                // The print and digital edition flags are independent. Both true, both false or
                // both null are all accepted.
                if (_SubscriptionPrintEditionFlag != value)
                {
                    OnSubscriptionPrintEditionFlagChanging(value);
                    ReportPropertyChanging("SubscriptionPrintEditionFlag");
                    _SubscriptionPrintEditionFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubscriptionPrintEditionFlag");
                    OnSubscriptionPrintEditionFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _SubscriptionPrintEditionFlag;
        partial void OnSubscriptionPrintEditionFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnSubscriptionPrintEditionFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> SubscriptionDigitalEditionFlag
        {
            get
            {
                return _SubscriptionDigitalEditionFlag;
            }
            set
            {
                if (_SubscriptionDigitalEditionFlag != value)
                {
                    OnSubscriptionDigitalEditionFlagChanging(value);
                    ReportPropertyChanging("SubscriptionDigitalEditionFlag");
                    _SubscriptionDigitalEditionFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubscriptionDigitalEditionFlag");
                    OnSubscriptionDigitalEditionFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _SubscriptionDigitalEditionFlag;
        partial void OnSubscriptionDigitalEditionFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnSubscriptionDigitalEditionFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SubscriptionFrequency
        {
            get
            {
                return _SubscriptionFrequency;
            }
            set
            {
                if (_SubscriptionFrequency != value)
                {
                    OnSubscriptionFrequencyChanging(value);
                    ReportPropertyChanging("SubscriptionFrequency");
                    // The frequency is free text. No set of allowed values is enforced in this
                    // setter.
                    _SubscriptionFrequency = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubscriptionFrequency");
                    OnSubscriptionFrequencyChanged();
                }
            }
        }
        private global::System.String _SubscriptionFrequency;
        partial void OnSubscriptionFrequencyChanging(global::System.String value);
        partial void OnSubscriptionFrequencyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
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
                // The tag is stored as given. Case matters for the change test, so "A" to "a" is
                // reported as a change.
                if (_ShoppingCartTag != value)
                {
                    OnShoppingCartTagChanging(value);
                    ReportPropertyChanging("ShoppingCartTag");
                    _ShoppingCartTag = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShoppingCartTag");
                    OnShoppingCartTagChanged();
                }
            }
        }
        private global::System.String _ShoppingCartTag;
        partial void OnShoppingCartTagChanging(global::System.String value);
        partial void OnShoppingCartTagChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ProductClassCode
        {
            get
            {
                return _ProductClassCode;
            }
            set
            {
                if (_ProductClassCode != value)
                {
                    OnProductClassCodeChanging(value);
                    ReportPropertyChanging("ProductClassCode");
                    // The class code is a nullable string stored verbatim. This class does not
                    // parse or map it.
                    _ProductClassCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductClassCode");
                    OnProductClassCodeChanged();
                }
            }
        }
        private global::System.String _ProductClassCode;
        partial void OnProductClassCodeChanging(global::System.String value);
        partial void OnProductClassCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> PackageDiscountPercentage
        {
            get
            {
                return _PackageDiscountPercentage;
            }
            set
            {
                if (_PackageDiscountPercentage != value)
                {
                    OnPackageDiscountPercentageChanging(value);
                    ReportPropertyChanging("PackageDiscountPercentage");
                    // Decimal equality ignores scale here as well. If 10 is stored, assigning 10.0
                    // is skipped and the stored value keeps its scale.
                    _PackageDiscountPercentage = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PackageDiscountPercentage");
                    OnPackageDiscountPercentageChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _PackageDiscountPercentage;
        partial void OnPackageDiscountPercentageChanging(Nullable<global::System.Decimal> value);
        partial void OnPackageDiscountPercentageChanged();
    

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> AvailableDate
        {
            get
            {
                return _AvailableDate;
            }
            set
            {
                // AvailableDate uses the same tick-based comparison as the other dates, so
                // reassigning an equal instant with a different Kind does nothing.
                if (_AvailableDate != value)
                {
                    OnAvailableDateChanging(value);
                    ReportPropertyChanging("AvailableDate");
                    _AvailableDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableDate");
                    OnAvailableDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _AvailableDate;
        partial void OnAvailableDateChanging(Nullable<global::System.DateTime> value);
        partial void OnAvailableDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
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
                if (_MeetingLocation != value)
                {
                    OnMeetingLocationChanging(value);
                    ReportPropertyChanging("MeetingLocation");
                    // The location is held as a single free-form string. Nothing here splits it
                    // into parts or checks it.
                    _MeetingLocation = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MeetingLocation");
                    OnMeetingLocationChanged();
                }
            }
        }
        private global::System.String _MeetingLocation;
        partial void OnMeetingLocationChanging(global::System.String value);
        partial void OnMeetingLocationChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CECredit
        {
            get
            {
                return _CECredit;
            }
            set
            {
                if (_CECredit != value)
                {
                    OnCECreditChanging(value);
                    ReportPropertyChanging("CECredit");
                    // CECredit is a string, not a number. A value such as "1.5" is kept as text,
                    // and no arithmetic is done on it here.
                    _CECredit = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CECredit");
                    OnCECreditChanged();
                }
            }
        }
        private global::System.String _CECredit;
        partial void OnCECreditChanging(global::System.String value);
        partial void OnCECreditChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> EligibleForFreeShipping
        {
            get
            {
                return _EligibleForFreeShipping;
            }
            set
            {
                if (_EligibleForFreeShipping != value)
                {
                    OnEligibleForFreeShippingChanging(value);
                    ReportPropertyChanging("EligibleForFreeShipping");
                    // This flag is only stored. Nothing in this class calculates shipping from it.
                    _EligibleForFreeShipping = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EligibleForFreeShipping");
                    OnEligibleForFreeShippingChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _EligibleForFreeShipping;
        partial void OnEligibleForFreeShippingChanging(Nullable<global::System.Boolean> value);
        partial void OnEligibleForFreeShippingChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PageUrlMask
        {
            get
            {
                return _PageUrlMask;
            }
            set
            {
                if (_PageUrlMask != value)
                {
                    OnPageUrlMaskChanging(value);
                    ReportPropertyChanging("PageUrlMask");
                    // The mask is stored verbatim. No placeholder inside it is filled in or
                    // checked by this class.
                    _PageUrlMask = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PageUrlMask");
                    OnPageUrlMaskChanged();
                }
            }
        }
        private global::System.String _PageUrlMask;
        partial void OnPageUrlMaskChanging(global::System.String value);
        partial void OnPageUrlMaskChanged();
        #endregion
    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayItemAttribute("PriceItem", typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem))]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingItemListPriceRateOptionsToPriceItem", "PriceItem")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArray("ListPriceRateOptions")]
        [global::System.Xml.Serialization.SoapIgnore]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem> ListPriceRateOptions
        {
            get
            {
                // The getter asks the relationship manager for the collection by relationship name
                // and target role. The name string has to equal the namespace and relationship
                // name in the attribute, joined by a dot, which gives
                // "Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemListPriceRateOptionsToPriceItem".
                // A mismatch between the two means the relationship is not found.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemListPriceRateOptionsToPriceItem", "PriceItem");
            }
            // The setter replaces nothing in place. It hands a supplied collection to
            // InitializeRelatedCollection, which suits serializers that assign the whole
            // collection.
            set
            {
                // A null assignment is skipped silently, so it cannot clear the price options.
                // Remove items through the collection itself instead.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemListPriceRateOptionsToPriceItem", "PriceItem", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayItemAttribute("PriceItem", typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem))]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingItemMemberPriceRateOptionsToPriceItem", "PriceItem")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArray("MemberPriceRateOptions")]
        [global::System.Xml.Serialization.SoapIgnore]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem> MemberPriceRateOptions
        {
            get
            {
                // Three relationships share the target type PriceItem and the role name
                // "PriceItem" but have different relationship names. A PriceItem added through
                // MemberPriceRateOptions therefore appears only in this collection, not in the
                // list or your-price options.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemMemberPriceRateOptionsToPriceItem", "PriceItem");
            }
            set
            {
                // As with the list price options, null is ignored and only a non-null collection
                // is passed on for initialization.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemMemberPriceRateOptionsToPriceItem", "PriceItem", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayItemAttribute("PriceItem", typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem))]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingItemYourPriceRateOptionsToPriceItem", "PriceItem")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArray("YourPriceRateOptions")]
        [global::System.Xml.Serialization.SoapIgnore]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem> YourPriceRateOptions
        {
            get
            {
                // The "YourPrice" relationship name selects the third PriceItem collection.
                // Copying this property requires changing the relationship string in both the
                // getter and the setter to keep them on the same relationship.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemYourPriceRateOptionsToPriceItem", "PriceItem");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemYourPriceRateOptionsToPriceItem", "PriceItem", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayItemAttribute("ProductIcon", typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.ProductIcon))]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingItemIconsToProductIcon", "ProductIcon")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArray("Icons")]
        [global::System.Xml.Serialization.SoapIgnore]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductIcon> Icons
        {
            get
            {
                // Icons is fetched the same way but targets ProductIcon through its own
                // relationship and role. Under XML serialization its items appear as "ProductIcon"
                // elements inside an "Icons" array, per the attributes.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductIcon>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemIconsToProductIcon", "ProductIcon");
            }
            set
            {
                // A null assignment leaves the existing icon collection in place. Only a non-null
                // collection reaches InitializeRelatedCollection.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductIcon>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingItemIconsToProductIcon", "ProductIcon", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingOutputListingItemsToProductListingItem", "ProductListingOutput")]
        [global::System.Xml.Serialization.XmlIgnore]
        [global::System.Xml.Serialization.SoapIgnore]
        public ProductListingOutput ListingItems
        {
            get
            {
                // Despite its plural name, ListingItems points to a single ProductListingOutput
                // through the reference's Value, which is null when the reference holds no entity.
                // The XmlIgnore attribute keeps the XML serializer from following this link back
                // to the parent, while the data contract serializer still writes it. The
                // class-level IsReference setting lets that serializer handle the resulting shared
                // reference.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.ProductListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingOutputListingItemsToProductListingItem", "ProductListingOutput").Value;
            }
            // Unlike the other navigation setters, this one has no null guard. Assigning null sets
            // the reference's Value to null and so detaches the parent link.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.ProductListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingOutputListingItemsToProductListingItem", "ProductListingOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<Milerel.DataServices.EF.Model.Base.DataModel.ProductListingOutput> ListingItemsReference
        {
            get
            {
                // The getter returns the EntityReference object itself, not the related entity. It
                // uses the same relationship and role strings as ListingItems, so both properties
                // view the same link. ListingItems is a shortcut to this reference's Value.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.ProductListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingOutputListingItemsToProductListingItem", "ProductListingOutput");
            }
            set
            {
                // A non-null reference is handed to InitializeRelatedReference, which fits
                // serializers that assign the reference object whole. A null assignment is
                // ignored, so clearing the link goes through ListingItems instead.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.ProductListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingOutputListingItemsToProductListingItem", "ProductListingOutput", value);
                }
            }
        }

        #endregion
    }
}

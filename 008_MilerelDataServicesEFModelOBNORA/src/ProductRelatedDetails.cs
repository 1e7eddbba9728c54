#pragma warning disable 1591

using System;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductRelatedDetails")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class ProductRelatedDetails : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new ProductRelatedDetails object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        /// <param name="ProductCode">Initial value of the ProductCode property.</param>
        /// <param name="ProductName">Initial value of the ProductName property.</param>
        /// <param name="ShortDescription">Initial value of the ShortDescription property.</param>
        /// <param name="LongDescription">Initial value of the LongDescription property.</param>
        /// <param name="Subsystem">Initial value of the Subsystem property.</param>
        /// <param name="ListPrice">Initial value of the ListPrice property.</param>
        /// <param name="ListSalePrice">Initial value of the ListSalePrice property.</param>
        /// <param name="MemberPrice">Initial value of the MemberPrice property.</param>
        /// <param name="MemberSalePrice">Initial value of the MemberSalePrice property.</param>
        /// <param name="YourPrice">Initial value of the YourPrice property.</param>
        /// <param name="YourSalePrice">Initial value of the YourSalePrice property.</param>
        /// <param name="SalePriceEndDate">Initial value of the SalePriceEndDate property.</param>
        /// <param name="CurrencySymbol">Initial value of the CurrencySymbol property.</param>
        /// <param name="IsUmbrellaProduct">Initial value of the IsUmbrellaProduct property.</param>
        /// <param name="MembersOnly">Initial value of the MembersOnly property.</param>
        /// <param name="BeginDate">Initial value of the BeginDate property.</param>
        /// <param name="EndDate">Initial value of the EndDate property.</param>
        /// <param name="SmallImageFileName">Initial value of the SmallImageFileName property.</param>
        /// <param name="LargeImageFileName">Initial value of the LargeImageFileName property.</param>
        /// <param name="Alternate1SmallImageFileName">Initial value of the Alternate1SmallImageFileName property.</param>
        /// <param name="Alternate1LargeImageFileName">Initial value of the Alternate1LargeImageFileName property.</param>
        /// <param name="Alternate2SmallImageFileName">Initial value of the Alternate2SmallImageFileName property.</param>
        /// <param name="Alternate2LargeImageFileName">Initial value of the Alternate2LargeImageFileName property.</param>
        /// <param name="GroupMinListPrice">Initial value of the GroupMinListPrice property.</param>
        /// <param name="GroupMaxListPrice">Initial value of the GroupMaxListPrice property.</param>
        /// <param name="GroupMinMemberPrice">Initial value of the GroupMinMemberPrice property.</param>
        /// <param name="GroupMaxMemberPrice">Initial value of the GroupMaxMemberPrice property.</param>
        /// <param name="DisplayGroupSalePrice">Initial value of the DisplayGroupSalePrice property.</param>
        /// <param name="GroupSaleEndDate">Initial value of the GroupSaleEndDate property.</param>
        /// <param name="ProductClassCode">Initial value of the ProductClassCode property.</param>
        /// <param name="PackageDiscountPercentage">Initial value of the PackageDiscountPercentage property.</param>
        public static ProductRelatedDetails CreateProductRelatedDetails(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 ProductID, global::System.String ProductCode, global::System.String ProductName, global::System.String ShortDescription, global::System.String LongDescription, global::System.String Subsystem, global::System.Decimal ListPrice, global::System.Decimal ListSalePrice, global::System.Decimal MemberPrice, global::System.Decimal MemberSalePrice, global::System.Decimal YourPrice, global::System.Decimal YourSalePrice, global::System.DateTime SalePriceEndDate, global::System.String CurrencySymbol, global::System.Boolean IsUmbrellaProduct, global::System.Boolean MembersOnly, global::System.DateTime BeginDate, global::System.DateTime EndDate, global::System.String SmallImageFileName, global::System.String LargeImageFileName, global::System.String Alternate1SmallImageFileName, global::System.String Alternate1LargeImageFileName, global::System.String Alternate2SmallImageFileName, global::System.String Alternate2LargeImageFileName, global::System.Decimal GroupMinListPrice, global::System.Decimal GroupMaxListPrice, global::System.Decimal GroupMinMemberPrice, global::System.Decimal GroupMaxMemberPrice, global::System.Boolean DisplayGroupSalePrice, global::System.DateTime GroupSaleEndDate, global::System.String ProductClassCode, global::System.Decimal PackageDiscountPercentage)
        {
            // Starts from a default instance in which every backing field is null, so an
            // assignment below that passes a non-null value always differs from its field and runs
            // the full setter sequence, including both change reports.
            ProductRelatedDetails productRelatedDetails = new ProductRelatedDetails();
            // InternalKey is the only property whose setter rejects null, yet a null argument here
            // never reaches that check: the setter's comparison finds null equal to the empty
            // field and returns without storing or reporting anything.
            productRelatedDetails.InternalKey = InternalKey;
            // String arguments are stored exactly as passed; an empty string counts as a change
            // from null and is stored, while null leaves the field unset and raises no report.
            productRelatedDetails.NavigationKey = NavigationKey;
            // ProductID is an Int32 parameter but the property is Nullable<Int32>, so the argument
            // is wrapped implicitly; passing 42 stores a value with HasValue true, and this method
            // cannot leave ProductID null.
            productRelatedDetails.ProductID = ProductID;
            productRelatedDetails.ProductCode = ProductCode;
            productRelatedDetails.ProductName = ProductName;
            productRelatedDetails.ShortDescription = ShortDescription;
            productRelatedDetails.LongDescription = LongDescription;
            // Subsystem is a plain string like the fields before it; whatever text is passed is
            // stored without trimming or case changes.
            productRelatedDetails.Subsystem = Subsystem;
            // Each Decimal price is wrapped into Nullable<Decimal> the same way; ListPrice 19.99m
            // stores 19.99 with HasValue true, and a price of 0 is stored as 0, not as null.
            productRelatedDetails.ListPrice = ListPrice;
            productRelatedDetails.ListSalePrice = ListSalePrice;
            productRelatedDetails.MemberPrice = MemberPrice;
            productRelatedDetails.MemberSalePrice = MemberSalePrice;
            productRelatedDetails.YourPrice = YourPrice;
            productRelatedDetails.YourSalePrice = YourSalePrice;
            // DateTime arguments become Nullable<DateTime>; passing default(DateTime) stores
            // DateTime.MinValue, not null, so a caller cannot express a missing end date through
            // this method.
            productRelatedDetails.SalePriceEndDate = SalePriceEndDate;
            // CurrencySymbol is a string, so a symbol of any length is accepted, and null leaves
            // it unset.
            productRelatedDetails.CurrencySymbol = CurrencySymbol;
            // Boolean flags are wrapped too, so false is stored as a real false, distinct from the
            // null that an unassigned flag property holds.
            productRelatedDetails.IsUmbrellaProduct = IsUmbrellaProduct;
            productRelatedDetails.MembersOnly = MembersOnly;
            // BeginDate and EndDate are stored independently; nothing on this path compares the
            // two, so an EndDate earlier than BeginDate is kept as given.
            productRelatedDetails.BeginDate = BeginDate;
            productRelatedDetails.EndDate = EndDate;
            // The six image file name strings are copied as plain text; no path joining or
            // existence check happens here.
            productRelatedDetails.SmallImageFileName = SmallImageFileName;
            productRelatedDetails.LargeImageFileName = LargeImageFileName;
            productRelatedDetails.Alternate1SmallImageFileName = Alternate1SmallImageFileName;
            productRelatedDetails.Alternate1LargeImageFileName = Alternate1LargeImageFileName;
            productRelatedDetails.Alternate2SmallImageFileName = Alternate2SmallImageFileName;
            productRelatedDetails.Alternate2LargeImageFileName = Alternate2LargeImageFileName;
            // The four group minimum and maximum prices pass through their own setters one at a
            // time, with no comparison between a minimum and its maximum.
            productRelatedDetails.GroupMinListPrice = GroupMinListPrice;
            productRelatedDetails.GroupMaxListPrice = GroupMaxListPrice;
            productRelatedDetails.GroupMinMemberPrice = GroupMinMemberPrice;
            productRelatedDetails.GroupMaxMemberPrice = GroupMaxMemberPrice;
            // DisplayGroupSalePrice is wrapped into Nullable<Boolean> like the other flags, so the
            // factory always leaves it true or false.
            productRelatedDetails.DisplayGroupSalePrice = DisplayGroupSalePrice;
            productRelatedDetails.GroupSaleEndDate = GroupSaleEndDate;
            productRelatedDetails.ProductClassCode = ProductClassCode;
            // PackageDiscountPercentage is stored as the given decimal with no range applied; 15
            // and 0.15 are both kept as passed.
            productRelatedDetails.PackageDiscountPercentage = PackageDiscountPercentage;
            // Returns the populated instance without attaching it to any context; the navigation
            // collections and the ProductDetails reference are not touched by this method.
            return productRelatedDetails;
        }

        #endregion
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            // Reads return the backing field directly, with no conversion and no loading from a
            // store.
            get
            {
                return _InternalKey;
            }
            set
            {
                // Ordinal string equality: writing the same text again, or null over null, skips
                // every step below, so a repeated write raises no reports and calls no hooks.
                if (_InternalKey != value)
                {
                    // The Changing hook runs before anything is reported or stored and receives
                    // the incoming value; when no other part of this partial class implements it,
                    // the call does nothing.
                    OnInternalKeyChanging(value);
                    // Announces the pending change under the exact property name before the field
                    // is written; the string must match the property name so the change tracker
                    // and PropertyChanging listeners can resolve it.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw a ConstraintException for null,
                    // matching IsNullable=false on this key; if it throws, the field keeps its old
                    // value although ReportPropertyChanging has already run.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // Reported only after the field holds the new key, so listeners reading
                    // InternalKey at this point see the updated value.
                    ReportPropertyChanged("InternalKey");
                    // The Changed hook runs last and takes no argument; an implementation reads
                    // the property to get the new key.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field of the entity key marked EntityKeyProperty=true above; it is null until a
        /// non-null key is assigned.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Optional partial hooks for InternalKey writes; another part of this partial class may
        /// implement them, and they must return void.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            // Getter with no side effects; a null result means the value was never set or was set
            // to null.
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Same change guard as the key: no report is raised when the new string equals the
                // current one.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets SetValidValue accept null, matching IsNullable=true, so
                    // clearing NavigationKey is allowed.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for NavigationKey; it is a plain string with no link to the navigation
        /// properties further down.
        /// </summary>
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> ProductID
        {
            // Returns Nullable<Int32>; callers must check HasValue before reading Value, since an
            // unset ID is null.
            get
            {
                return _ProductID;
            }
            set
            {
                // Lifted comparison on Nullable<Int32>: null versus 5 counts as a change, while
                // null versus null and 5 versus 5 do not, so clearing an already-null ID does
                // nothing.
                if (_ProductID != value)
                {
                    // The hook receives the incoming Nullable<Int32>, so an implementation has to
                    // handle a null ID.
                    OnProductIDChanging(value);
                    ReportPropertyChanging("ProductID");
                    // The Nullable overload of SetValidValue takes no nullability flag and returns
                    // the value unchanged, so null is stored here.
                    _ProductID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                    OnProductIDChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for ProductID; it starts null until assigned.
        /// </summary>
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
                // Comparison is case-sensitive, so changing "abc" to "ABC" counts as a change and
                // is reported.
                if (_ProductCode != value)
                {
                    OnProductCodeChanging(value);
                    ReportPropertyChanging("ProductCode");
                    // Nullable string store: null and empty strings are both accepted and kept as
                    // given.
                    _ProductCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductCode");
                    OnProductCodeChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for ProductCode.
        /// </summary>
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
                // A ProductName equal to the current one skips the hooks and both reports.
                if (_ProductName != value)
                {
                    OnProductNameChanging(value);
                    ReportPropertyChanging("ProductName");
                    // Stored through the same nullable-string path as ProductCode; no length limit
                    // is applied at this level.
                    _ProductName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductName");
                    OnProductNameChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for ProductName.
        /// </summary>
        private global::System.String _ProductName;
        partial void OnProductNameChanging(global::System.String value);
        partial void OnProductNameChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ShortDescription
        {
            get
            {
                return _ShortDescription;
            }
            set
            {
                // Guard against no-op writes, as for the other string properties.
                if (_ShortDescription != value)
                {
                    OnShortDescriptionChanging(value);
                    ReportPropertyChanging("ShortDescription");
                    // The stored text is the argument itself; no trimming or normalisation
                    // happens.
                    _ShortDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortDescription");
                    OnShortDescriptionChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for ShortDescription.
        /// </summary>
        private global::System.String _ShortDescription;
        partial void OnShortDescriptionChanging(global::System.String value);
        partial void OnShortDescriptionChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String LongDescription
        {
            get
            {
                return _LongDescription;
            }
            set
            {
                // A long text is compared in full on every write before deciding whether to report
                // a change.
                if (_LongDescription != value)
                {
                    OnLongDescriptionChanging(value);
                    ReportPropertyChanging("LongDescription");
                    // Null is accepted, matching IsNullable=true on the attribute above.
                    _LongDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LongDescription");
                    OnLongDescriptionChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for LongDescription.
        /// </summary>
        private global::System.String _LongDescription;
        partial void OnLongDescriptionChanging(global::System.String value);
        partial void OnLongDescriptionChanged();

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
                // Ordinal comparison again: a value differing only in case is treated as new.
                if (_Subsystem != value)
                {
                    OnSubsystemChanging(value);
                    ReportPropertyChanging("Subsystem");
                    // Accepted whether null or not, because the second argument is true.
                    _Subsystem = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subsystem");
                    OnSubsystemChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for Subsystem.
        /// </summary>
        private global::System.String _Subsystem;
        partial void OnSubsystemChanging(global::System.String value);
        partial void OnSubsystemChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> ListPrice
        {
            // Returns the stored Nullable<Decimal>; null means no list price was set, as distinct
            // from a price of 0.
            get
            {
                return _ListPrice;
            }
            set
            {
                // Decimal equality ignores scale, so writing 10.00m over a stored 10.0m counts as
                // no change and the stored value keeps its scale of one digit.
                if (_ListPrice != value)
                {
                    // The hook sees the incoming price before it replaces the old one, which is
                    // still readable from the property at this point.
                    OnListPriceChanging(value);
                    ReportPropertyChanging("ListPrice");
                    // The Nullable<Decimal> overload returns the value unchanged; no rounding or
                    // range check is applied.
                    _ListPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListPrice");
                    OnListPriceChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for ListPrice.
        /// </summary>
        private Nullable<global::System.Decimal> _ListPrice;
        partial void OnListPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnListPriceChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> ListSalePrice
        {
            get
            {
                return _ListSalePrice;
            }
            set
            {
                // Same lifted comparison as ListPrice: null to 0 is a change, 5.0 to 5.00 is not.
                if (_ListSalePrice != value)
                {
                    OnListSalePriceChanging(value);
                    ReportPropertyChanging("ListSalePrice");
                    // Stored as given, so a sale price above the list price is kept without
                    // comment.
                    _ListSalePrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListSalePrice");
                    OnListSalePriceChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for ListSalePrice.
        /// </summary>
        private Nullable<global::System.Decimal> _ListSalePrice;
        partial void OnListSalePriceChanging(Nullable<global::System.Decimal> value);
        partial void OnListSalePriceChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> MemberPrice
        {
            get
            {
                return _MemberPrice;
            }
            set
            {
                // A change from one price to another is reported; writing the same amount again is
                // skipped.
                if (_MemberPrice != value)
                {
                    OnMemberPriceChanging(value);
                    ReportPropertyChanging("MemberPrice");
                    // Null clears the member price; the setter accepts it without a flag.
                    _MemberPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberPrice");
                    OnMemberPriceChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for MemberPrice.
        /// </summary>
        private Nullable<global::System.Decimal> _MemberPrice;
        partial void OnMemberPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnMemberPriceChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> MemberSalePrice
        {
            get
            {
                return _MemberSalePrice;
            }
            set
            {
                // Guard for MemberSalePrice; the sequence below matches the other price setters.
                if (_MemberSalePrice != value)
                {
                    OnMemberSalePriceChanging(value);
                    ReportPropertyChanging("MemberSalePrice");
                    // No relation to MemberPrice is enforced when storing.
                    _MemberSalePrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberSalePrice");
                    OnMemberSalePriceChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for MemberSalePrice.
        /// </summary>
        private Nullable<global::System.Decimal> _MemberSalePrice;
        partial void OnMemberSalePriceChanging(Nullable<global::System.Decimal> value);
        partial void OnMemberSalePriceChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> YourPrice
        {
            get
            {
                return _YourPrice;
            }
            set
            {
                // Lifted decimal comparison, with null treated as distinct from every amount.
                if (_YourPrice != value)
                {
                    OnYourPriceChanging(value);
                    ReportPropertyChanging("YourPrice");
                    // Stored unchanged, including negative amounts.
                    _YourPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPrice");
                    OnYourPriceChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for YourPrice.
        /// </summary>
        private Nullable<global::System.Decimal> _YourPrice;
        partial void OnYourPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnYourPriceChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> YourSalePrice
        {
            get
            {
                return _YourSalePrice;
            }
            set
            {
                // Same guard as the other sale prices.
                if (_YourSalePrice != value)
                {
                    OnYourSalePriceChanging(value);
                    ReportPropertyChanging("YourSalePrice");
                    // YourSalePrice is stored on its own; nothing here derives it from YourPrice.
                    _YourSalePrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourSalePrice");
                    OnYourSalePriceChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for YourSalePrice.
        /// </summary>
        private Nullable<global::System.Decimal> _YourSalePrice;
        partial void OnYourSalePriceChanging(Nullable<global::System.Decimal> value);
        partial void OnYourSalePriceChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> SalePriceEndDate
        {
            // Returns the stored Nullable<DateTime>; null means no sale end date.
            get
            {
                return _SalePriceEndDate;
            }
            set
            {
                // DateTime equality compares ticks only, not Kind, so a UTC and a Local value with
                // the same ticks count as equal and the write is skipped, leaving the old Kind in
                // place.
                if (_SalePriceEndDate != value)
                {
                    OnSalePriceEndDateChanging(value);
                    ReportPropertyChanging("SalePriceEndDate");
                    // The Nullable<DateTime> overload stores the value as given, without
                    // converting time zones.
                    _SalePriceEndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SalePriceEndDate");
                    OnSalePriceEndDateChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for SalePriceEndDate.
        /// </summary>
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
                // A new symbol is reported only if its text differs ordinally from the current
                // one.
                if (_CurrencySymbol != value)
                {
                    OnCurrencySymbolChanging(value);
                    ReportPropertyChanging("CurrencySymbol");
                    // Accepts null and strings of any length, not just a single character.
                    _CurrencySymbol = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencySymbol");
                    OnCurrencySymbolChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for CurrencySymbol.
        /// </summary>
        private global::System.String _CurrencySymbol;
        partial void OnCurrencySymbolChanging(global::System.String value);
        partial void OnCurrencySymbolChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IsUmbrellaProduct
        {
            get
            {
                return _IsUmbrellaProduct;
            }
            set
            {
                // Three states are possible, null, false and true; moving from null to false
                // counts as a change and is reported.
                if (_IsUmbrellaProduct != value)
                {
                    OnIsUmbrellaProductChanging(value);
                    ReportPropertyChanging("IsUmbrellaProduct");
                    // The Nullable<Boolean> overload keeps null, so the flag can be cleared again
                    // after being set.
                    _IsUmbrellaProduct = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsUmbrellaProduct");
                    OnIsUmbrellaProductChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for IsUmbrellaProduct; nothing in the setter touches the umbrella option
        /// collections.
        /// </summary>
        private Nullable<global::System.Boolean> _IsUmbrellaProduct;
        partial void OnIsUmbrellaProductChanging(Nullable<global::System.Boolean> value);
        partial void OnIsUmbrellaProductChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> MembersOnly
        {
            get
            {
                return _MembersOnly;
            }
            set
            {
                // Same three-state comparison as IsUmbrellaProduct.
                if (_MembersOnly != value)
                {
                    OnMembersOnlyChanging(value);
                    ReportPropertyChanging("MembersOnly");
                    // Stored without any check against the price fields.
                    _MembersOnly = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembersOnly");
                    OnMembersOnlyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for MembersOnly.
        /// </summary>
        private Nullable<global::System.Boolean> _MembersOnly;
        partial void OnMembersOnlyChanging(Nullable<global::System.Boolean> value);
        partial void OnMembersOnlyChanged();

        /// <summary>
        /// No Metadata Documentation available.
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
                // Ticks comparison as for SalePriceEndDate: same instant, different Kind, is no
                // change.
                if (_BeginDate != value)
                {
                    OnBeginDateChanging(value);
                    ReportPropertyChanging("BeginDate");
                    // Accepted without comparing against EndDate.
                    _BeginDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BeginDate");
                    OnBeginDateChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for BeginDate.
        /// </summary>
        private Nullable<global::System.DateTime> _BeginDate;
        partial void OnBeginDateChanging(Nullable<global::System.DateTime> value);
        partial void OnBeginDateChanged();

        /// <summary>
        /// No Metadata Documentation available.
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
                // Guard for EndDate; unchanged values raise no report.
                if (_EndDate != value)
                {
                    OnEndDateChanging(value);
                    ReportPropertyChanging("EndDate");
                    // Stored as given; no ordering against BeginDate is applied here.
                    _EndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                    OnEndDateChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for EndDate.
        /// </summary>
        private Nullable<global::System.DateTime> _EndDate;
        partial void OnEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnEndDateChanged();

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
                // File names are compared ordinally, so a change of case in the name counts as a
                // change.
                if (_SmallImageFileName != value)
                {
                    OnSmallImageFileNameChanging(value);
                    ReportPropertyChanging("SmallImageFileName");
                    // Only the text is stored; no file is opened or checked.
                    _SmallImageFileName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SmallImageFileName");
                    OnSmallImageFileNameChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for SmallImageFileName.
        /// </summary>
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
                // Guard for LargeImageFileName, independent of the small image.
                if (_LargeImageFileName != value)
                {
                    OnLargeImageFileNameChanging(value);
                    ReportPropertyChanging("LargeImageFileName");
                    // Nullable string store, as for the small image.
                    _LargeImageFileName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LargeImageFileName");
                    OnLargeImageFileNameChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for LargeImageFileName.
        /// </summary>
        private global::System.String _LargeImageFileName;
        partial void OnLargeImageFileNameChanging(global::System.String value);
        partial void OnLargeImageFileNameChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Alternate1SmallImageFileName
        {
            get
            {
                return _Alternate1SmallImageFileName;
            }
            set
            {
                // The first alternate image pair follows the same no-op guard.
                if (_Alternate1SmallImageFileName != value)
                {
                    OnAlternate1SmallImageFileNameChanging(value);
                    ReportPropertyChanging("Alternate1SmallImageFileName");
                    // Accepts null, so an alternate image can be left unset.
                    _Alternate1SmallImageFileName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Alternate1SmallImageFileName");
                    OnAlternate1SmallImageFileNameChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for Alternate1SmallImageFileName.
        /// </summary>
        private global::System.String _Alternate1SmallImageFileName;
        partial void OnAlternate1SmallImageFileNameChanging(global::System.String value);
        partial void OnAlternate1SmallImageFileNameChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Alternate1LargeImageFileName
        {
            get
            {
                return _Alternate1LargeImageFileName;
            }
            set
            {
                // Guard for the first alternate large image.
                if (_Alternate1LargeImageFileName != value)
                {
                    OnAlternate1LargeImageFileNameChanging(value);
                    ReportPropertyChanging("Alternate1LargeImageFileName");
                    // Stored without relation to the small image of the same pair.
                    _Alternate1LargeImageFileName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Alternate1LargeImageFileName");
                    OnAlternate1LargeImageFileNameChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for Alternate1LargeImageFileName.
        /// </summary>
        private global::System.String _Alternate1LargeImageFileName;
        partial void OnAlternate1LargeImageFileNameChanging(global::System.String value);
        partial void OnAlternate1LargeImageFileNameChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Alternate2SmallImageFileName
        {
            get
            {
                return _Alternate2SmallImageFileName;
            }
            set
            {
                // The second alternate pair uses the same sequence as the first.
                if (_Alternate2SmallImageFileName != value)
                {
                    OnAlternate2SmallImageFileNameChanging(value);
                    ReportPropertyChanging("Alternate2SmallImageFileName");
                    // Null or any text is stored.
                    _Alternate2SmallImageFileName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Alternate2SmallImageFileName");
                    OnAlternate2SmallImageFileNameChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for Alternate2SmallImageFileName.
        /// </summary>
        private global::System.String _Alternate2SmallImageFileName;
        partial void OnAlternate2SmallImageFileNameChanging(global::System.String value);
        partial void OnAlternate2SmallImageFileNameChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Alternate2LargeImageFileName
        {
            get
            {
                return _Alternate2LargeImageFileName;
            }
            set
            {
                // Guard for the second alternate large image.
                if (_Alternate2LargeImageFileName != value)
                {
                    OnAlternate2LargeImageFileNameChanging(value);
                    ReportPropertyChanging("Alternate2LargeImageFileName");
                    // Nullable string store for the last image field.
                    _Alternate2LargeImageFileName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Alternate2LargeImageFileName");
                    OnAlternate2LargeImageFileNameChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for Alternate2LargeImageFileName.
        /// </summary>
        private global::System.String _Alternate2LargeImageFileName;
        partial void OnAlternate2LargeImageFileNameChanging(global::System.String value);
        partial void OnAlternate2LargeImageFileNameChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> GroupMinListPrice
        {
            // Returns the stored minimum; null means no group minimum was set.
            get
            {
                return _GroupMinListPrice;
            }
            set
            {
                // Lifted decimal comparison; scale-only differences count as equal.
                if (_GroupMinListPrice != value)
                {
                    OnGroupMinListPriceChanging(value);
                    ReportPropertyChanging("GroupMinListPrice");
                    // Stored without checking it against GroupMaxListPrice.
                    _GroupMinListPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupMinListPrice");
                    OnGroupMinListPriceChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for GroupMinListPrice.
        /// </summary>
        private Nullable<global::System.Decimal> _GroupMinListPrice;
        partial void OnGroupMinListPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnGroupMinListPriceChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> GroupMaxListPrice
        {
            get
            {
                return _GroupMaxListPrice;
            }
            set
            {
                // Guard for the maximum list price of the group.
                if (_GroupMaxListPrice != value)
                {
                    OnGroupMaxListPriceChanging(value);
                    ReportPropertyChanging("GroupMaxListPrice");
                    // Stored on its own, so the maximum may be set before the minimum or without
                    // it.
                    _GroupMaxListPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupMaxListPrice");
                    OnGroupMaxListPriceChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for GroupMaxListPrice.
        /// </summary>
        private Nullable<global::System.Decimal> _GroupMaxListPrice;
        partial void OnGroupMaxListPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnGroupMaxListPriceChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> GroupMinMemberPrice
        {
            get
            {
                return _GroupMinMemberPrice;
            }
            set
            {
                // Guard for the group minimum member price.
                if (_GroupMinMemberPrice != value)
                {
                    OnGroupMinMemberPriceChanging(value);
                    ReportPropertyChanging("GroupMinMemberPrice");
                    // Stored as given, like the list-price range.
                    _GroupMinMemberPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupMinMemberPrice");
                    OnGroupMinMemberPriceChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for GroupMinMemberPrice.
        /// </summary>
        private Nullable<global::System.Decimal> _GroupMinMemberPrice;
        partial void OnGroupMinMemberPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnGroupMinMemberPriceChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> GroupMaxMemberPrice
        {
            get
            {
                return _GroupMaxMemberPrice;
            }
            set
            {
                // Guard for the group maximum member price.
                if (_GroupMaxMemberPrice != value)
                {
                    OnGroupMaxMemberPriceChanging(value);
                    ReportPropertyChanging("GroupMaxMemberPrice");
                    // Null is accepted and clears the maximum.
                    _GroupMaxMemberPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupMaxMemberPrice");
                    OnGroupMaxMemberPriceChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for GroupMaxMemberPrice.
        /// </summary>
        private Nullable<global::System.Decimal> _GroupMaxMemberPrice;
        partial void OnGroupMaxMemberPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnGroupMaxMemberPriceChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> DisplayGroupSalePrice
        {
            get
            {
                return _DisplayGroupSalePrice;
            }
            set
            {
                // Three-state comparison, as for the other Nullable<Boolean> flags.
                if (_DisplayGroupSalePrice != value)
                {
                    OnDisplayGroupSalePriceChanging(value);
                    ReportPropertyChanging("DisplayGroupSalePrice");
                    // Stored without looking at GroupSaleEndDate.
                    _DisplayGroupSalePrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayGroupSalePrice");
                    OnDisplayGroupSalePriceChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for DisplayGroupSalePrice.
        /// </summary>
        private Nullable<global::System.Boolean> _DisplayGroupSalePrice;
        partial void OnDisplayGroupSalePriceChanging(Nullable<global::System.Boolean> value);
        partial void OnDisplayGroupSalePriceChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> GroupSaleEndDate
        {
            get
            {
                return _GroupSaleEndDate;
            }
            set
            {
                // Ticks-only DateTime comparison, as for the other date properties.
                if (_GroupSaleEndDate != value)
                {
                    OnGroupSaleEndDateChanging(value);
                    ReportPropertyChanging("GroupSaleEndDate");
                    // Stored as given; null clears the group sale end date.
                    _GroupSaleEndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupSaleEndDate");
                    OnGroupSaleEndDateChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for GroupSaleEndDate.
        /// </summary>
        private Nullable<global::System.DateTime> _GroupSaleEndDate;
        partial void OnGroupSaleEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnGroupSaleEndDateChanged();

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
                // Ordinal string guard for the class code.
                if (_ProductClassCode != value)
                {
                    OnProductClassCodeChanging(value);
                    ReportPropertyChanging("ProductClassCode");
                    // Nullable string store; the code is not validated against any list here.
                    _ProductClassCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductClassCode");
                    OnProductClassCodeChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for ProductClassCode.
        /// </summary>
        private global::System.String _ProductClassCode;
        partial void OnProductClassCodeChanging(global::System.String value);
        partial void OnProductClassCodeChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> PackageDiscountPercentage
        {
            // Returns the stored percentage; null means no package discount was set, as distinct
            // from 0.
            get
            {
                return _PackageDiscountPercentage;
            }
            set
            {
                // Lifted decimal comparison, the last of the scalar guards.
                if (_PackageDiscountPercentage != value)
                {
                    OnPackageDiscountPercentageChanging(value);
                    ReportPropertyChanging("PackageDiscountPercentage");
                    // No range is applied, so values such as 150 or -5 are kept unchanged.
                    _PackageDiscountPercentage = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PackageDiscountPercentage");
                    OnPackageDiscountPercentageChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for PackageDiscountPercentage.
        /// </summary>
        private Nullable<global::System.Decimal> _PackageDiscountPercentage;
        partial void OnPackageDiscountPercentageChanging(Nullable<global::System.Decimal> value);
        partial void OnPackageDiscountPercentageChanged();

        #endregion
    
        #region Navigation Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductRelatedDetailsUmbrellaOptionsToProductOptionItem", "ProductOptionItem")]
        [global::System.Xml.Serialization.XmlArray("UmbrellaOptions")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName = "ProductOptionItem", Type = typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductOptionItem))]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductOptionItem> UmbrellaOptions
        {
            // Collection of ProductOptionItem entities reached through its relationship; XML
            // serialization writes it as an UmbrellaOptions array of ProductOptionItem elements,
            // SOAP encoding skips it, and DataContract includes it.
            get
            {
                // Asks the RelationshipManager for the EntityCollection identified by this
                // relationship name and the ProductOptionItem role; the getter never returns a
                // field, so adding to or removing from the result changes the tracked
                // relationship.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductOptionItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedDetailsUmbrellaOptionsToProductOptionItem", "ProductOptionItem");
            }
            set
            {
                // A null assignment is ignored and the existing collection stays; a non-null
                // collection is handed to InitializeRelatedCollection under the same relationship
                // name and role the getter uses, and the two strings must stay identical.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductOptionItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedDetailsUmbrellaOptionsToProductOptionItem", "ProductOptionItem", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductRelatedDetailsUmbrellaOptionsMappingToProductOptionSetup", "ProductOptionSetup")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArray("UmbrellaOptionsMapping")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName = "ProductOptionSetup", Type = typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductOptionSetup))]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductOptionSetup> UmbrellaOptionsMapping
        {
            // Collection of ProductOptionSetup entities, serialized to XML as
            // UmbrellaOptionsMapping and kept separate from UmbrellaOptions by its own
            // relationship name.
            get
            {
                // Same lookup as UmbrellaOptions, but with the mapping relationship name and the
                // ProductOptionSetup role.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductOptionSetup>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedDetailsUmbrellaOptionsMappingToProductOptionSetup", "ProductOptionSetup");
            }
            set
            {
                // Null is ignored here too; only a non-null collection replaces the initial one
                // through InitializeRelatedCollection.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductOptionSetup>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedDetailsUmbrellaOptionsMappingToProductOptionSetup", "ProductOptionSetup", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArray("RelatedListPriceOptions")]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductRelatedDetailsRelatedListPriceOptionsToPriceItem", "PriceItem")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName = "PriceItem", Type = typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem))]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem> RelatedListPriceOptions
        {
            // First of three PriceItem collections; all three target the same entity type and role
            // name and are told apart only by their relationship names, so each getter and setter
            // pair must use its own name.
            get
            {
                // Resolves the collection through the list-price relationship name; items here are
                // distinct from those in the member and your-price collections unless the same
                // PriceItem is linked through more than one relationship.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedDetailsRelatedListPriceOptionsToPriceItem", "PriceItem");
            }
            set
            {
                // Null is skipped; a non-null collection is initialized under the list-price
                // relationship.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedDetailsRelatedListPriceOptionsToPriceItem", "PriceItem", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductRelatedDetailsRelatedMemberPriceOptionsToPriceItem", "PriceItem")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArray("RelatedMemberPriceOptions")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName = "PriceItem", Type = typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem))]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem> RelatedMemberPriceOptions
        {
            // Second PriceItem collection, serialized to XML as RelatedMemberPriceOptions.
            get
            {
                // Uses the member-price relationship name with the shared PriceItem role.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedDetailsRelatedMemberPriceOptionsToPriceItem", "PriceItem");
            }
            set
            {
                // Same null-skipping initialization as the other collection setters.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedDetailsRelatedMemberPriceOptionsToPriceItem", "PriceItem", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArray("RelatedYourPriceOptions")]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductRelatedDetailsRelatedYourPriceOptionsToPriceItem", "PriceItem")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName = "PriceItem", Type = typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem))]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem> RelatedYourPriceOptions
        {
            // Third PriceItem collection, serialized to XML as RelatedYourPriceOptions.
            get
            {
                // Uses the your-price relationship name; a PriceItem added here is not visible
                // through the other two collections.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedDetailsRelatedYourPriceOptionsToPriceItem", "PriceItem");
            }
            set
            {
                // Null is ignored; a non-null collection is initialized under the your-price
                // relationship.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedDetailsRelatedYourPriceOptionsToPriceItem", "PriceItem", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductRelationProductDetailsToProductRelatedDetails", "ProductRelation")]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelation ProductDetails
        {
            // Single related ProductRelation; XmlIgnore keeps it out of XML output, while
            // DataContract still includes it.
            get
            {
                // Returns the Value of the EntityReference for this relationship, which is null
                // when no ProductRelation is linked or the link has not been loaded.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelation>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelationProductDetailsToProductRelatedDetails", "ProductRelation").Value;
            }
            // Writes through the same EntityReference; unlike the collection setters this one has
            // no null check, so assigning null clears the link.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelation>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelationProductDetailsToProductRelatedDetails", "ProductRelation").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelation> ProductDetailsReference
        {
            // Exposes the EntityReference behind ProductDetails rather than its Value, so callers
            // can reach members such as Load and EntityKey; Browsable(false) hides it from
            // designer property grids.
            get
            {
                // Same lookup, relationship name and role as the ProductDetails getter, but
                // without reading Value.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelation>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelationProductDetailsToProductRelatedDetails", "ProductRelation");
            }
            set
            {
                // Null is ignored; a non-null reference is passed to InitializeRelatedReference
                // under the relationship name and role used by ProductDetails.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelation>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelationProductDetailsToProductRelatedDetails", "ProductRelation", value);
                }
            }
        }

        #endregion

    }

    #endregion

    
}

/*
 * Defines two entity types: ProductListingOutput, holding a key, a nullable count, a result flag
 * and a collection of ProductListingItem children, and ProductMarketingItem, holding product text,
 * image names, prices, group price ranges, sale dates and flags, plus a link to one
 * ProductMarketingOutput. Objects come from new plus property sets, or from a static Create method
 * that routes every argument through the setters. Each scalar setter skips equal values, then runs
 * a Changing hook, ReportPropertyChanging, SetValidValue, the field write, ReportPropertyChanged
 * and a Changed hook. Navigation properties hold no field and go through the relationship manager
 * by association and role name.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductListingOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class ProductListingOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity // : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Backing field for the entity key. It starts null, so on a fresh object an assignment of
        /// null is stopped by the setter's inequality test and never reaches the non-null check in
        /// SetValidValue.
        /// </summary>
        private string _InternalKey;
        /// <summary>
        /// Optional string; its setter passes true to SetValidValue, so null is a legal stored
        /// value.
        /// </summary>
        private string _NavigationKey;
        /// <summary>
        /// Nullable so that an unset count can be told apart from a count of zero. The factory
        /// takes a plain int, so an object built through it always holds a number here.
        /// </summary>
        private global::System.Nullable<int> _TotalCount;
        /// <summary>
        /// Three states: null until set, then true or false. An object from the factory always
        /// holds true or false, never null.
        /// </summary>
        private global::System.Nullable<bool> _operationResult;
    
        /// <summary>
        /// Create a new ProductListingOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="TotalCount">Initial value of the TotalCount property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static ProductListingOutput CreateProductListingOutput(string InternalKey, string NavigationKey, int TotalCount, bool operationResult)
        {
            // The parameterless constructor leaves every field null. Each assignment below then
            // runs the full setter path whenever the argument differs from null, so hooks and
            // change reports fire on the new object during construction.
            ProductListingOutput productListingOutput = new ProductListingOutput();
            // The key is assigned first. A null key is not rejected here, because the field is
            // still null and the setter returns before SetValidValue runs; a key such as "K1" is
            // validated and stored.
            productListingOutput.InternalKey = InternalKey;
            // A null navigation key is accepted as well, and on a fresh object it causes no
            // notifications at all, since null equals the starting value.
            productListingOutput.NavigationKey = NavigationKey;
            // The int argument converts implicitly to int?, so a count of 0 is stored as 0, not
            // null. To get a null count, set the property after the object is created.
            productListingOutput.TotalCount = TotalCount;
            // Likewise false is stored as a value, distinct from the unset null state. Callers
            // that need an unknown result must clear the property afterwards.
            productListingOutput.operationResult = operationResult;
            // The object is returned without being attached to any context or collection by this
            // method.
            return productListingOutput;
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares contents ordinally and case-sensitively. Assigning an equal
                // string skips every hook and report; "abc" to "ABC" counts as a change, and ""
                // differs from null.
                if (_InternalKey != value)
                {
                    // Runs before any state changes, so an implementation of the hook sees the old
                    // field value next to the incoming one. If no part of the partial class gives
                    // it a body, the call does nothing.
                    OnInternalKeyChanging(value);
                    // Must come before the field write, so whatever the base class records from
                    // this call is taken while the old value is still in the field.
                    ReportPropertyChanging("InternalKey");
                    // Passing false marks the key as non-nullable: a null reaching this point
                    // makes SetValidValue throw. The Changing hook and report have already run by
                    // then, and the field keeps its old key. Null can only get here when the old
                    // key was non-null.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // Pairs with the Changing report above; removing either one leaves listeners
                    // with an unmatched notification.
                    ReportPropertyChanged("InternalKey");
                    // Runs last, after the new value is stored and reported, so the hook can read
                    // the updated property.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Partial method hooks; another part of this partial class may implement them to react to
        /// key changes. With no body anywhere, calls to them are dropped.
        /// </summary>
        partial void OnInternalKeyChanging(string value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Same change test as the key; here null is a permitted value, so going from "N1"
                // to null passes through the full sequence.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true permits null, so SetValidValue returns the string as given;
                    // there is no length or format rule here.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        partial void OnNavigationKeyChanging(string value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<int> TotalCount
        {
            get
            {
                return _TotalCount;
            }
            set
            {
                // Lifted int? comparison: null against null is equal and skips, null against 0 is
                // a change, and 7 against 7 skips.
                if (_TotalCount != value)
                {
                    OnTotalCountChanging(value);
                    ReportPropertyChanging("TotalCount");
                    // The nullable overload applies no range rule; any int, including negative
                    // values, or null is stored.
                    _TotalCount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalCount");
                    OnTotalCountChanged();
                }
            }
        }
        /// <summary>
        /// The Changing hook receives int? so an implementation can see a pending null before it is
        /// stored.
        /// </summary>
        partial void OnTotalCountChanging(global::System.Nullable<int> value);
        partial void OnTotalCountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<bool> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // bool? comparison treats null, false and true as three distinct values; going
                // from null to false raises the full sequence, as does clearing true back to null.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // SetValidValue for bool? returns the value as passed; all three states are
                    // accepted.
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Hook signatures take bool? to match the property type, so they can observe a transition
        /// to or from null.
        /// </summary>
        partial void OnoperationResultChanging(global::System.Nullable<bool> value);
        partial void OnoperationResultChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="ProductListingItem", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingItem))]
        [global::System.Xml.Serialization.XmlArrayAttribute("ListingItems")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductListingOutputListingItemsToProductListingItem", "ProductListingItem")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingItem> ListingItems
        {
            // The XmlArray and XmlArrayItem attributes make XmlSerializer write this as a
            // ListingItems element with one ProductListingItem element per child; SoapIgnore
            // leaves it out of SOAP-encoded output, while DataMember keeps it in data contract
            // output.
            get
            {
                // No field backs this property: each get asks the relationship manager for the
                // collection by the association's full name and the target role. Both strings must
                // match the model and the navigation attribute exactly, or the lookup fails at run
                // time.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingOutputListingItemsToProductListingItem", "ProductListingItem");
            }
            set
            {
				// Assigning null is ignored and the current collection stays in place. A non-null
				// collection is handed to InitializeRelatedCollection under the same association
				// and role names as the getter uses.
				if ((value != null))
				{
					((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingOutputListingItemsToProductListingItem", "ProductListingItem", value);
				}
            }
        }
    }
}
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductMarketingItem")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class ProductMarketingItem : global::Milerel.DataServices.Common.Interfaces.BusinessEntity // : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Key backing field; it is the only member in this class whose setter rejects null.
        /// </summary>
        private string _InternalKey;
        private string _NavigationKey;
        /// <summary>
        /// Every value-type field here is nullable, matching IsNullable=true on its property, while
        /// the factory's parameters are plain types. An object built with Create therefore has each
        /// of these non-null.
        /// </summary>
        private global::System.Nullable<int> _ProductID;
        /// <summary>
        /// The string fields from here on accept null through their setters; only the key does not.
        /// </summary>
        private string _ProductCode;
        private string _ProductName;
        private string _SmallImageFileName;
        private string _LargeImageFileName;
        /// <summary>
        /// Price fields. A decimal keeps its scale, so 19.9 and 19.90 hold the same amount but
        /// print differently.
        /// </summary>
        private global::System.Nullable<decimal> _ListPrice;
        private global::System.Nullable<decimal> _MemberPrice;
        private global::System.Nullable<decimal> _YourPrice;
        private global::System.Nullable<decimal> _ListComparisonPrice;
        private global::System.Nullable<decimal> _MemberComparisonPrice;
        private global::System.Nullable<decimal> _YourComparisonPrice;
        /// <summary>
        /// The factory cannot leave this null, so a caller with no sale end date must clear it
        /// after creation.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _SalePriceEndDate;
        /// <summary>
        /// Stored as plain text; nothing in this class formats the prices with it.
        /// </summary>
        private string _CurrencySymbol;
        /// <summary>
        /// Flag fields use bool? so that an unset flag differs from false.
        /// </summary>
        private global::System.Nullable<bool> _IsUmbrellaProduct;
        private global::System.Nullable<bool> _MembersOnly;
        /// <summary>
        /// Group range fields. Nothing in this class checks that a minimum is at or below its
        /// maximum, so GroupMinListPrice 50 with GroupMaxListPrice 20 is stored as given.
        /// </summary>
        private global::System.Nullable<decimal> _GroupMinListPrice;
        private global::System.Nullable<decimal> _GroupMaxListPrice;
        private global::System.Nullable<decimal> _GroupMinMemberPrice;
        private global::System.Nullable<decimal> _GroupMaxMemberPrice;
        private global::System.Nullable<bool> _DisplayGroupSalePrice;
        /// <summary>
        /// A second end date, held separately from _SalePriceEndDate; neither is derived from the
        /// other.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _GroupSaleEndDate;
        private string _Subsystem;
    
        /// <summary>
        /// Create a new ProductMarketingItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        /// <param name="ProductCode">Initial value of the ProductCode property.</param>
        /// <param name="ProductName">Initial value of the ProductName property.</param>
        /// <param name="SmallImageFileName">Initial value of the SmallImageFileName property.</param>
        /// <param name="LargeImageFileName">Initial value of the LargeImageFileName property.</param>
        /// <param name="ListPrice">Initial value of the ListPrice property.</param>
        /// <param name="MemberPrice">Initial value of the MemberPrice property.</param>
        /// <param name="YourPrice">Initial value of the YourPrice property.</param>
        /// <param name="ListComparisonPrice">Initial value of the ListComparisonPrice property.</param>
        /// <param name="MemberComparisonPrice">Initial value of the MemberComparisonPrice property.</param>
        /// <param name="YourComparisonPrice">Initial value of the YourComparisonPrice property.</param>
        /// <param name="SalePriceEndDate">Initial value of the SalePriceEndDate property.</param>
        /// <param name="CurrencySymbol">Initial value of the CurrencySymbol property.</param>
        /// <param name="IsUmbrellaProduct">Initial value of the IsUmbrellaProduct property.</param>
        /// <param name="MembersOnly">Initial value of the MembersOnly property.</param>
        /// <param name="GroupMinListPrice">Initial value of the GroupMinListPrice property.</param>
        /// <param name="GroupMaxListPrice">Initial value of the GroupMaxListPrice property.</param>
        /// <param name="GroupMinMemberPrice">Initial value of the GroupMinMemberPrice property.</param>
        /// <param name="GroupMaxMemberPrice">Initial value of the GroupMaxMemberPrice property.</param>
        /// <param name="DisplayGroupSalePrice">Initial value of the DisplayGroupSalePrice property.</param>
        /// <param name="GroupSaleEndDate">Initial value of the GroupSaleEndDate property.</param>
        /// <param name="Subsystem">Initial value of the Subsystem property.</param>
        public static ProductMarketingItem CreateProductMarketingItem(string InternalKey, string NavigationKey, int ProductID, string ProductCode, string ProductName, string SmallImageFileName, string LargeImageFileName, decimal ListPrice, decimal MemberPrice, decimal YourPrice, decimal ListComparisonPrice, decimal MemberComparisonPrice, decimal YourComparisonPrice, global::System.DateTime SalePriceEndDate, string CurrencySymbol, bool IsUmbrellaProduct, bool MembersOnly, decimal GroupMinListPrice, decimal GroupMaxListPrice, decimal GroupMinMemberPrice, decimal GroupMaxMemberPrice, bool DisplayGroupSalePrice, global::System.DateTime GroupSaleEndDate, string Subsystem)
        {
            // The factory's twenty-four parameters map one-to-one, in order, onto the properties
            // below. Each goes through its setter, so on a fresh object every non-null argument
            // raises a Changing and Changed pair.
            ProductMarketingItem productMarketingItem = new ProductMarketingItem();
            // Assigned first, so hooks on later properties already see the key. As in the other
            // factory, a null key passes silently because the field is still null.
            productMarketingItem.InternalKey = InternalKey;
            productMarketingItem.NavigationKey = NavigationKey;
            // int to int? conversion: a ProductID of 0 is stored as 0, not as a missing ID.
            productMarketingItem.ProductID = ProductID;
            productMarketingItem.ProductCode = ProductCode;
            productMarketingItem.ProductName = ProductName;
            // Only the name string is stored; nothing here checks that such a file exists or that
            // the name is a valid path.
            productMarketingItem.SmallImageFileName = SmallImageFileName;
            productMarketingItem.LargeImageFileName = LargeImageFileName;
            // Each price is stored exactly as passed; no rounding, currency conversion or ordering
            // between prices happens here.
            productMarketingItem.ListPrice = ListPrice;
            productMarketingItem.MemberPrice = MemberPrice;
            productMarketingItem.YourPrice = YourPrice;
            productMarketingItem.ListComparisonPrice = ListComparisonPrice;
            productMarketingItem.MemberComparisonPrice = MemberComparisonPrice;
            productMarketingItem.YourComparisonPrice = YourComparisonPrice;
            // A default DateTime argument is stored as that value rather than null, so readers
            // must test for default themselves to treat it as "no end date".
            productMarketingItem.SalePriceEndDate = SalePriceEndDate;
            productMarketingItem.CurrencySymbol = CurrencySymbol;
            // Plain bool arguments become true or false; the null state is unreachable through
            // this method.
            productMarketingItem.IsUmbrellaProduct = IsUmbrellaProduct;
            productMarketingItem.MembersOnly = MembersOnly;
            // Min and max values are copied independently; passing them swapped is not detected.
            productMarketingItem.GroupMinListPrice = GroupMinListPrice;
            productMarketingItem.GroupMaxListPrice = GroupMaxListPrice;
            productMarketingItem.GroupMinMemberPrice = GroupMinMemberPrice;
            productMarketingItem.GroupMaxMemberPrice = GroupMaxMemberPrice;
            productMarketingItem.DisplayGroupSalePrice = DisplayGroupSalePrice;
            productMarketingItem.GroupSaleEndDate = GroupSaleEndDate;
            // Last assignment. The returned object is not attached to any context or to a
            // ProductMarketingOutput by this method.
            productMarketingItem.Subsystem = Subsystem;
            return productMarketingItem;
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Ordinal string comparison: an unchanged key skips validation entirely, so the
                // non-null rule is only checked on a real change.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Replacing a key such as "A" with null throws here, after the Changing hook
                    // and report have run; the old key stays in the field and no Changed report
                    // follows.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        partial void OnInternalKeyChanging(string value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Accepts null. Setting "N1", then null, then null again raises the notification
                // sequence twice, not three times.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        partial void OnNavigationKeyChanging(string value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<int> ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                // From 12 to null counts as a change and notifies; from null to null does not.
                if (_ProductID != value)
                {
                    OnProductIDChanging(value);
                    ReportPropertyChanging("ProductID");
                    // No range rule: negative IDs such as -1 are stored like any other.
                    _ProductID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                    OnProductIDChanged();
                }
            }
        }
        partial void OnProductIDChanging(global::System.Nullable<int> value);
        partial void OnProductIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string ProductCode
        {
            get
            {
                return _ProductCode;
            }
            set
            {
                // Case-sensitive: "ab-1" to "AB-1" raises the full sequence.
                if (_ProductCode != value)
                {
                    OnProductCodeChanging(value);
                    ReportPropertyChanging("ProductCode");
                    // SetValidValue with true only permits null; it applies no length or format
                    // limit.
                    _ProductCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductCode");
                    OnProductCodeChanged();
                }
            }
        }
        partial void OnProductCodeChanging(string value);
        partial void OnProductCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string ProductName
        {
            get
            {
                return _ProductName;
            }
            set
            {
                // An empty string and null are distinct values here: changing null to "" notifies,
                // and so does "" back to null.
                if (_ProductName != value)
                {
                    OnProductNameChanging(value);
                    ReportPropertyChanging("ProductName");
                    _ProductName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductName");
                    OnProductNameChanged();
                }
            }
        }
        partial void OnProductNameChanging(string value);
        partial void OnProductNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string SmallImageFileName
        {
            get
            {
                return _SmallImageFileName;
            }
            set
            {
                // Set independently of LargeImageFileName; assigning one never touches the other.
                if (_SmallImageFileName != value)
                {
                    OnSmallImageFileNameChanging(value);
                    ReportPropertyChanging("SmallImageFileName");
                    _SmallImageFileName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SmallImageFileName");
                    OnSmallImageFileNameChanged();
                }
            }
        }
        partial void OnSmallImageFileNameChanging(string value);
        partial void OnSmallImageFileNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string LargeImageFileName
        {
            get
            {
                return _LargeImageFileName;
            }
            set
            {
                // Same nullable-string handling as the small image name; null clears the value.
                if (_LargeImageFileName != value)
                {
                    OnLargeImageFileNameChanging(value);
                    ReportPropertyChanging("LargeImageFileName");
                    _LargeImageFileName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LargeImageFileName");
                    OnLargeImageFileNameChanged();
                }
            }
        }
        partial void OnLargeImageFileNameChanging(string value);
        partial void OnLargeImageFileNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<decimal> ListPrice
        {
            get
            {
                return _ListPrice;
            }
            set
            {
                // decimal? compares by numeric value and ignores scale. With 19.9 stored,
                // assigning 19.90 is treated as unchanged, so the field keeps 19.9 and its
                // one-digit scale and no hooks run.
                if (_ListPrice != value)
                {
                    OnListPriceChanging(value);
                    ReportPropertyChanging("ListPrice");
                    // The decimal? overload returns the value as passed; negative prices and zero
                    // are accepted.
                    _ListPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListPrice");
                    OnListPriceChanged();
                }
            }
        }
        partial void OnListPriceChanging(global::System.Nullable<decimal> value);
        partial void OnListPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<decimal> MemberPrice
        {
            get
            {
                return _MemberPrice;
            }
            set
            {
                // No ordering against ListPrice is enforced; a MemberPrice above ListPrice is
                // stored as given.
                if (_MemberPrice != value)
                {
                    OnMemberPriceChanging(value);
                    ReportPropertyChanging("MemberPrice");
                    _MemberPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberPrice");
                    OnMemberPriceChanged();
                }
            }
        }
        partial void OnMemberPriceChanging(global::System.Nullable<decimal> value);
        partial void OnMemberPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<decimal> YourPrice
        {
            get
            {
                return _YourPrice;
            }
            set
            {
                // Stored on its own; this class does not compute it from ListPrice or MemberPrice.
                if (_YourPrice != value)
                {
                    OnYourPriceChanging(value);
                    ReportPropertyChanging("YourPrice");
                    _YourPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPrice");
                    OnYourPriceChanged();
                }
            }
        }
        partial void OnYourPriceChanging(global::System.Nullable<decimal> value);
        partial void OnYourPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<decimal> ListComparisonPrice
        {
            get
            {
                return _ListComparisonPrice;
            }
            set
            {
                // Changing ListPrice does not update this comparison value, so callers must set
                // each pair themselves.
                if (_ListComparisonPrice != value)
                {
                    OnListComparisonPriceChanging(value);
                    ReportPropertyChanging("ListComparisonPrice");
                    _ListComparisonPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListComparisonPrice");
                    OnListComparisonPriceChanged();
                }
            }
        }
        partial void OnListComparisonPriceChanging(global::System.Nullable<decimal> value);
        partial void OnListComparisonPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<decimal> MemberComparisonPrice
        {
            get
            {
                return _MemberComparisonPrice;
            }
            set
            {
                // Same value-based decimal comparison as the other prices: 5 and 5.00 count as
                // equal.
                if (_MemberComparisonPrice != value)
                {
                    OnMemberComparisonPriceChanging(value);
                    ReportPropertyChanging("MemberComparisonPrice");
                    _MemberComparisonPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberComparisonPrice");
                    OnMemberComparisonPriceChanged();
                }
            }
        }
        partial void OnMemberComparisonPriceChanging(global::System.Nullable<decimal> value);
        partial void OnMemberComparisonPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<decimal> YourComparisonPrice
        {
            get
            {
                return _YourComparisonPrice;
            }
            set
            {
                // A null here and a zero here are different states; assigning 0 to a null field
                // notifies.
                if (_YourComparisonPrice != value)
                {
                    OnYourComparisonPriceChanging(value);
                    ReportPropertyChanging("YourComparisonPrice");
                    _YourComparisonPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourComparisonPrice");
                    OnYourComparisonPriceChanged();
                }
            }
        }
        partial void OnYourComparisonPriceChanging(global::System.Nullable<decimal> value);
        partial void OnYourComparisonPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> SalePriceEndDate
        {
            get
            {
                return _SalePriceEndDate;
            }
            set
            {
                // DateTime? equality compares ticks only and ignores Kind, so assigning the same
                // instant with a different Kind is skipped and the stored Kind stays.
                if (_SalePriceEndDate != value)
                {
                    OnSalePriceEndDateChanging(value);
                    ReportPropertyChanging("SalePriceEndDate");
                    // No rule ties this date to the current time or to GroupSaleEndDate; any
                    // DateTime or null is stored.
                    _SalePriceEndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SalePriceEndDate");
                    OnSalePriceEndDateChanged();
                }
            }
        }
        partial void OnSalePriceEndDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnSalePriceEndDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string CurrencySymbol
        {
            get
            {
                return _CurrencySymbol;
            }
            set
            {
                // Ordinal test: switching between two symbols that differ only in case counts as a
                // change.
                if (_CurrencySymbol != value)
                {
                    OnCurrencySymbolChanging(value);
                    ReportPropertyChanging("CurrencySymbol");
                    _CurrencySymbol = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencySymbol");
                    OnCurrencySymbolChanged();
                }
            }
        }
        partial void OnCurrencySymbolChanging(string value);
        partial void OnCurrencySymbolChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<bool> IsUmbrellaProduct
        {
            get
            {
                return _IsUmbrellaProduct;
            }
            set
            {
                // Null, false and true are separate states; clearing true back to null is a change
                // and notifies.
                if (_IsUmbrellaProduct != value)
                {
                    OnIsUmbrellaProductChanging(value);
                    ReportPropertyChanging("IsUmbrellaProduct");
                    _IsUmbrellaProduct = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsUmbrellaProduct");
                    OnIsUmbrellaProductChanged();
                }
            }
        }
        partial void OnIsUmbrellaProductChanging(global::System.Nullable<bool> value);
        partial void OnIsUmbrellaProductChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<bool> MembersOnly
        {
            get
            {
                return _MembersOnly;
            }
            set
            {
                // Only stored here; no property in this class reads it to hide or alter prices.
                if (_MembersOnly != value)
                {
                    OnMembersOnlyChanging(value);
                    ReportPropertyChanging("MembersOnly");
                    _MembersOnly = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembersOnly");
                    OnMembersOnlyChanged();
                }
            }
        }
        partial void OnMembersOnlyChanging(global::System.Nullable<bool> value);
        partial void OnMembersOnlyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<decimal> GroupMinListPrice
        {
            get
            {
                return _GroupMinListPrice;
            }
            set
            {
                // A null bound and a zero bound differ: going from null to 0 raises the full
                // sequence.
                if (_GroupMinListPrice != value)
                {
                    OnGroupMinListPriceChanging(value);
                    ReportPropertyChanging("GroupMinListPrice");
                    _GroupMinListPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupMinListPrice");
                    OnGroupMinListPriceChanged();
                }
            }
        }
        partial void OnGroupMinListPriceChanging(global::System.Nullable<decimal> value);
        partial void OnGroupMinListPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<decimal> GroupMaxListPrice
        {
            get
            {
                return _GroupMaxListPrice;
            }
            set
            {
                // Not compared against GroupMinListPrice when set.
                if (_GroupMaxListPrice != value)
                {
                    OnGroupMaxListPriceChanging(value);
                    ReportPropertyChanging("GroupMaxListPrice");
                    _GroupMaxListPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupMaxListPrice");
                    OnGroupMaxListPriceChanged();
                }
            }
        }
        partial void OnGroupMaxListPriceChanging(global::System.Nullable<decimal> value);
        partial void OnGroupMaxListPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<decimal> GroupMinMemberPrice
        {
            get
            {
                return _GroupMinMemberPrice;
            }
            set
            {
                // Member range bounds are independent of the list range bounds; setting one pair
                // leaves the other untouched.
                if (_GroupMinMemberPrice != value)
                {
                    OnGroupMinMemberPriceChanging(value);
                    ReportPropertyChanging("GroupMinMemberPrice");
                    _GroupMinMemberPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupMinMemberPrice");
                    OnGroupMinMemberPriceChanged();
                }
            }
        }
        partial void OnGroupMinMemberPriceChanging(global::System.Nullable<decimal> value);
        partial void OnGroupMinMemberPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<decimal> GroupMaxMemberPrice
        {
            get
            {
                return _GroupMaxMemberPrice;
            }
            set
            {
                // Same value-based decimal comparison as the other prices; a change of scale alone
                // does not notify.
                if (_GroupMaxMemberPrice != value)
                {
                    OnGroupMaxMemberPriceChanging(value);
                    ReportPropertyChanging("GroupMaxMemberPrice");
                    _GroupMaxMemberPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupMaxMemberPrice");
                    OnGroupMaxMemberPriceChanged();
                }
            }
        }
        partial void OnGroupMaxMemberPriceChanging(global::System.Nullable<decimal> value);
        partial void OnGroupMaxMemberPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<bool> DisplayGroupSalePrice
        {
            get
            {
                return _DisplayGroupSalePrice;
            }
            set
            {
                // Not linked to GroupSaleEndDate or to any price field; each can be set without
                // the others.
                if (_DisplayGroupSalePrice != value)
                {
                    OnDisplayGroupSalePriceChanging(value);
                    ReportPropertyChanging("DisplayGroupSalePrice");
                    _DisplayGroupSalePrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayGroupSalePrice");
                    OnDisplayGroupSalePriceChanged();
                }
            }
        }
        partial void OnDisplayGroupSalePriceChanging(global::System.Nullable<bool> value);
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
                // Same tick-only comparison as SalePriceEndDate, so a change of Kind alone does
                // not notify.
                if (_GroupSaleEndDate != value)
                {
                    OnGroupSaleEndDateChanging(value);
                    ReportPropertyChanging("GroupSaleEndDate");
                    _GroupSaleEndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupSaleEndDate");
                    OnGroupSaleEndDateChanged();
                }
            }
        }
        partial void OnGroupSaleEndDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnGroupSaleEndDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string Subsystem
        {
            get
            {
                return _Subsystem;
            }
            set
            {
                // Last scalar property; a nullable string like the other non-key strings.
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
        partial void OnSubsystemChanging(string value);
        partial void OnSubsystemChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductMarketingOutputProductItemsToProductMarketingItem", "ProductMarketingOutput")]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductMarketingOutput ProductItems
        {
            // Reads through the reference's Value, so with no related ProductMarketingOutput
            // attached or loaded it returns null. XmlIgnore and SoapIgnore keep the parent out of
            // XML output, while DataMember keeps it in data contract output, where IsReference on
            // this class lets objects be written once and referred to.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductMarketingOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductMarketingOutputProductItemsToProductMarketingItem", "ProductMarketingOutput").Value;
            }
            // Assigning a ProductMarketingOutput replaces the related one; assigning null clears
            // the link through the reference rather than being ignored, unlike the reference
            // setter below.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductMarketingOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductMarketingOutputProductItemsToProductMarketingItem", "ProductMarketingOutput").Value = value;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductMarketingOutput> ProductItemsReference
        {
            // Exposes the EntityReference itself, giving access to members such as Load and
            // IsLoaded that the ProductItems property does not offer. Browsable(false) keeps it
            // out of property grids.
            get
            {
                // Uses the same association and role strings as ProductItems; both must stay
                // identical to the model, or the two properties stop pointing at the same
                // relationship.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductMarketingOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductMarketingOutputProductItemsToProductMarketingItem", "ProductMarketingOutput");
            }
            set
            {
				// Null is ignored and the current reference stays. A non-null reference is
				// installed through InitializeRelatedReference under the same association and role
				// names.
				if ((value != null))
				{
					((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductMarketingOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductMarketingOutputProductItemsToProductMarketingItem", "ProductMarketingOutput", value);
				}
            }
        }
    }
}

/*
 * Holds a flat set of string, nullable Int16 and nullable Boolean values as a model-mapped entity
 * keyed by InternalKey. It can be serialized both as a data contract with reference tracking and
 * through the runtime's field-based serialization. Callers either use the static factory, which
 * routes every argument through the public setters, or create the object and set properties one at
 * a time. Every setter follows one sequence: compare with the backing field, and only on a real
 * change call the Changing hook, report the change as starting, validate and store, report it as
 * done, then call the Changed hook. The private fields are the only state, and only the accessors
 * touch them.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductListingInput")]
    public partial class ProductListingInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method

        /// <summary>
        /// Create a new ProductListingInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="SearchKeyword">Initial value of the SearchKeyword property.</param>
        /// <param name="ProductType">Initial value of the ProductType property.</param>
        /// <param name="ProductSubType">Initial value of the ProductSubType property.</param>
        /// <param name="Topic">Initial value of the Topic property.</param>
        /// <param name="SubTopic">Initial value of the SubTopic property.</param>
        /// <param name="ItemName">Initial value of the ItemName property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="ProductKeyword">Initial value of the ProductKeyword property.</param>
        /// <param name="ProductClass">Initial value of the ProductClass property.</param>
        /// <param name="Category">Initial value of the Category property.</param>
        /// <param name="SubCategory">Initial value of the SubCategory property.</param>
        /// <param name="PageNumber">Initial value of the PageNumber property.</param>
        /// <param name="PageSize">Initial value of the PageSize property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="RateStructures">Initial value of the RateStructures property.</param>
        /// <param name="SortType">Initial value of the SortType property.</param>
        /// <param name="PredefinedProductIds">Initial value of the PredefinedProductIds property.</param>
        /// <param name="PredefinedSubsystems">Initial value of the PredefinedSubsystems property.</param>
        /// <param name="PredefinedProductCategories">Initial value of the PredefinedProductCategories property.</param>
        /// <param name="PredefinedProductClassesInclude">Initial value of the PredefinedProductClassesInclude property.</param>
        /// <param name="ExcludePrimaryMbrGroup">Initial value of the ExcludePrimaryMbrGroup property.</param>
        /// <param name="PredefinedProductClassesExclude">Initial value of the PredefinedProductClassesExclude property.</param>
        public static ProductListingInput CreateProductListingInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String SearchKeyword, global::System.String ProductType, global::System.String ProductSubType, global::System.String Topic, global::System.String SubTopic, global::System.String ItemName, global::System.String Description, global::System.String ProductKeyword, global::System.String ProductClass, global::System.String Category, global::System.String SubCategory, global::System.Int16 PageNumber, global::System.Int16 PageSize, global::System.String MasterCustomerID, global::System.Int16 SubCustomerID, global::System.String CurrencyCode, global::System.String RateStructures, global::System.String SortType, global::System.String PredefinedProductIds, global::System.String PredefinedSubsystems, global::System.String PredefinedProductCategories, global::System.String PredefinedProductClassesInclude, global::System.Boolean ExcludePrimaryMbrGroup, global::System.String PredefinedProductClassesExclude)
        {
            // The object comes from a plain parameterless new, so every backing field starts at
            // null. Each argument below then goes through its public setter, not straight into the
            // field, so the change check, hooks and reports run during construction too. Any
            // non-null string argument, and every numeric or Boolean one, counts as a change and
            // fires its notifications. A null string argument equals the null field, so that
            // setter does nothing at all.
            ProductListingInput productListingInput = new ProductListingInput();
            // Because the field is still null here, passing null for InternalKey makes the
            // setter's comparison false. The non-nullable validation is then never reached: the
            // factory returns an object whose key is null without throwing. Setting the property
            // to null later, once it holds a string, does throw.
            productListingInput.InternalKey = InternalKey;
            productListingInput.NavigationKey = NavigationKey;
            productListingInput.SearchKeyword = SearchKeyword;
            productListingInput.ProductType = ProductType;
            productListingInput.ProductSubType = ProductSubType;
            productListingInput.Topic = Topic;
            productListingInput.SubTopic = SubTopic;
            productListingInput.ItemName = ItemName;
            productListingInput.Description = Description;
            productListingInput.ProductKeyword = ProductKeyword;
            productListingInput.ProductClass = ProductClass;
            productListingInput.Category = Category;
            productListingInput.SubCategory = SubCategory;
            // PageNumber and PageSize arrive as plain Int16 and widen implicitly to
            // Nullable<Int16>, so the factory always leaves both holding a value. A caller who
            // needs them null must assign null to the property afterwards. Passing 0 stores 0, and
            // because the field started as null, that still counts as a change and reports.
            productListingInput.PageNumber = PageNumber;
            productListingInput.PageSize = PageSize;
            productListingInput.MasterCustomerID = MasterCustomerID;
            // SubCustomerID is widened from Int16 in the same way. For example, 5 becomes a
            // Nullable<Int16> holding 5, never null, so the factory cannot produce an unset
            // SubCustomerID.
            productListingInput.SubCustomerID = SubCustomerID;
            productListingInput.CurrencyCode = CurrencyCode;
            productListingInput.RateStructures = RateStructures;
            productListingInput.SortType = SortType;
            productListingInput.PredefinedProductIds = PredefinedProductIds;
            productListingInput.PredefinedSubsystems = PredefinedSubsystems;
            productListingInput.PredefinedProductCategories = PredefinedProductCategories;
            productListingInput.PredefinedProductClassesInclude = PredefinedProductClassesInclude;
            // The plain Boolean argument widens to Nullable<Boolean>, so after the factory
            // ExcludePrimaryMbrGroup is true or false, never null. Either value differs from the
            // initial null and fires the setter's full sequence.
            productListingInput.ExcludePrimaryMbrGroup = ExcludePrimaryMbrGroup;
            productListingInput.PredefinedProductClassesExclude = PredefinedProductClassesExclude;
            // The method only builds and fills the object. Nothing here adds it to a context or
            // collection, so where it goes next is up to the caller.
            return productListingInput;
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
            // This is the entity-key property, and the model marks it as non-nullable. The getter
            // hands back the field as stored, which can still be null on an object that was
            // created directly or through the factory with a null argument, since no constructor
            // assigns it.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares contents ordinally, not references. Assigning an equal
                // string, such as "A1" over "A1", skips the whole block, so no hook runs and no
                // change is reported. Assigning "a1" over "A1" is a change, because the comparison
                // is case-sensitive.
                if (_InternalKey != value)
                {
                    // The Changing hook runs first and receives the incoming value while the field
                    // still holds the old one, so an implementation can compare the two. If it
                    // throws, nothing after it runs and the field keeps its old value.
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue reject null with a ConstraintException. By
                    // that point the Changing hook and the starting report have already run, but
                    // the field, the finishing report and the Changed hook have not. Any listener
                    // that reacts to the starting report may therefore see a change that never
                    // completes.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // The Changed hook runs last, after the finishing report, so the field already
                    // holds the new value when it runs.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// This field backs the key. Runtime field-based serialization writes and restores it
        /// directly, without going through the setter's checks.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// These partial hooks are optional extension points. A hook with no implementing
        /// declaration anywhere in the partial class has no effect when called. If one is
        /// implemented, it must keep this exact signature to match.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey
        {
            // Unlike the key, this property and the other non-key strings are marked nullable in
            // the model. A null assignment is therefore stored rather than rejected.
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Null and empty string are different values here. Moving from null to "" passes
                // this check and fires the full sequence, and so does moving back from "" to null.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets SetValidValue accept null; the value returned is the one
                    // that gets stored in the field.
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
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SearchKeyword
        {
            get
            {
                // The getter has no side effects and returns the same string reference that was
                // stored, unchanged by any trimming or case folding.
                return _SearchKeyword;
            }
            set
            {
                if (_SearchKeyword != value)
                {
                    OnSearchKeywordChanging(value);
                    ReportPropertyChanging("SearchKeyword");
                    // No length, trimming or pattern check happens on this path. Any string that
                    // passes the nullable validation is stored as given, including one that is
                    // only whitespace.
                    _SearchKeyword = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SearchKeyword");
                    OnSearchKeywordChanged();
                }
            }
        }
        private global::System.String _SearchKeyword;
        partial void OnSearchKeywordChanging(global::System.String value);
        partial void OnSearchKeywordChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ProductType
        {
            get
            {
                // Reads never trigger the change reports; only a setter call that passes its
                // comparison does.
                return _ProductType;
            }
            set
            {
                // Because the comparison is case-sensitive, "Book" over "book" is treated as a
                // change and goes through both hooks and both reports.
                if (_ProductType != value)
                {
                    OnProductTypeChanging(value);
                    ReportPropertyChanging("ProductType");
                    _ProductType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductType");
                    OnProductTypeChanged();
                }
            }
        }
        private global::System.String _ProductType;
        partial void OnProductTypeChanging(global::System.String value);
        partial void OnProductTypeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ProductSubType
        {
            get
            {
                return _ProductSubType;
            }
            set
            {
                if (_ProductSubType != value)
                {
                    // The Changing hook cannot refuse a value except by throwing. Returning
                    // normally always lets the store and the finishing report go ahead.
                    OnProductSubTypeChanging(value);
                    ReportPropertyChanging("ProductSubType");
                    _ProductSubType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductSubType");
                    OnProductSubTypeChanged();
                }
            }
        }
        private global::System.String _ProductSubType;
        partial void OnProductSubTypeChanging(global::System.String value);
        partial void OnProductSubTypeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Topic
        {
            get
            {
                return _Topic;
            }
            set
            {
                if (_Topic != value)
                {
                    OnTopicChanging(value);
                    ReportPropertyChanging("Topic");
                    // The store sits between the two reports. Code reacting to the starting report
                    // still sees the old ProductSubType, and code reacting to the finishing report
                    // sees the new one.
                    _Topic = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Topic");
                    OnTopicChanged();
                }
            }
        }
        private global::System.String _Topic;
        partial void OnTopicChanging(global::System.String value);
        partial void OnTopicChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SubTopic
        {
            get
            {
                return _SubTopic;
            }
            set
            {
                // Whitespace counts. " " and "" are different strings, so switching between them
                // fires the full notification sequence.
                if (_SubTopic != value)
                {
                    OnSubTopicChanging(value);
                    ReportPropertyChanging("SubTopic");
                    _SubTopic = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubTopic");
                    OnSubTopicChanged();
                }
            }
        }
        private global::System.String _SubTopic;
        partial void OnSubTopicChanging(global::System.String value);
        partial void OnSubTopicChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ItemName
        {
            get
            {
                return _ItemName;
            }
            set
            {
                if (_ItemName != value)
                {
                    OnItemNameChanging(value);
                    ReportPropertyChanging("ItemName");
                    // The value is stored exactly as passed, with no normalisation, so later
                    // comparisons in this setter see the raw input.
                    _ItemName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ItemName");
                    OnItemNameChanged();
                }
            }
        }
        private global::System.String _ItemName;
        partial void OnItemNameChanging(global::System.String value);
        partial void OnItemNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Description
        {
            get
            {
                // The getter returns the field directly. Two reads with no set in between return
                // the same reference.
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    OnDescriptionChanging(value);
                    ReportPropertyChanging("Description");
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
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ProductKeyword
        {
            get
            {
                return _ProductKeyword;
            }
            set
            {
                if (_ProductKeyword != value)
                {
                    OnProductKeywordChanging(value);
                    ReportPropertyChanging("ProductKeyword");
                    // Like the other nullable strings, assigning null over a stored value passes
                    // the comparison and stores null, with both reports fired.
                    _ProductKeyword = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductKeyword");
                    OnProductKeywordChanged();
                }
            }
        }
        private global::System.String _ProductKeyword;
        partial void OnProductKeywordChanging(global::System.String value);
        partial void OnProductKeywordChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProductClass
        {
            get
            {
                return _ProductClass;
            }
            set
            {
                // Repeating the current value, for example setting the same class string twice in
                // a row, fires hooks and reports only the first time.
                if (_ProductClass != value)
                {
                    OnProductClassChanging(value);
                    ReportPropertyChanging("ProductClass");
                    _ProductClass = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductClass");
                    OnProductClassChanged();
                }
            }
        }
        private global::System.String _ProductClass;
        partial void OnProductClassChanging(global::System.String value);
        partial void OnProductClassChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Category
        {
            get
            {
                return _Category;
            }
            set
            {
                // This setter follows the same compare, hook, report, store, report, hook order as
                // the rest. Keeping that order matters because the hooks and the reports rely on
                // seeing the old value before the store and the new value after it.
                if (_Category != value)
                {
                    OnCategoryChanging(value);
                    ReportPropertyChanging("Category");
                    _Category = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Category");
                    OnCategoryChanged();
                }
            }
        }
        private global::System.String _Category;
        partial void OnCategoryChanging(global::System.String value);
        partial void OnCategoryChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SubCategory
        {
            get
            {
                return _SubCategory;
            }
            set
            {
                // Setting this property does not touch Category or any other field; each property
                // changes only its own backing field.
                if (_SubCategory != value)
                {
                    OnSubCategoryChanging(value);
                    ReportPropertyChanging("SubCategory");
                    _SubCategory = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubCategory");
                    OnSubCategoryChanged();
                }
            }
        }
        private global::System.String _SubCategory;
        partial void OnSubCategoryChanging(global::System.String value);
        partial void OnSubCategoryChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int16> PageNumber
        {
            // This is nullable Int16, so there are three distinct states: unset (null), zero and
            // any other value. The lifted != compares the null flag as well as the number.
            get
            {
                return _PageNumber;
            }
            set
            {
                // As a worked case, a field holding null against an incoming 0 is unequal, so
                // storing 0 fires the change. A field holding 3 against an incoming 3 is equal, so
                // nothing happens.
                if (_PageNumber != value)
                {
                    OnPageNumberChanging(value);
                    ReportPropertyChanging("PageNumber");
                    // This overload of SetValidValue for nullable value types takes no nullability
                    // flag, so null is accepted here even on the path that stores the value.
                    _PageNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageNumber");
                    OnPageNumberChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int16> _PageNumber;
        partial void OnPageNumberChanging(global::System.Nullable<global::System.Int16> value);
        partial void OnPageNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int16> PageSize
        {
            get
            {
                return _PageSize;
            }
            set
            {
                // No range check is applied: 0, negative numbers and anything up to 32767 are
                // stored as given. Int16 cannot hold more than that, so callers doing arithmetic
                // on the value must keep the result inside that range.
                if (_PageSize != value)
                {
                    OnPageSizeChanging(value);
                    ReportPropertyChanging("PageSize");
                    _PageSize = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageSize");
                    OnPageSizeChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int16> _PageSize;
        partial void OnPageSizeChanging(global::System.Nullable<global::System.Int16> value);
        partial void OnPageSizeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MasterCustomerID
        {
            get
            {
                return _MasterCustomerID;
            }
            set
            {
                // MasterCustomerID is a string while SubCustomerID is a nullable Int16, so the two
                // use different comparison and validation overloads.
                if (_MasterCustomerID != value)
                {
                    OnMasterCustomerIDChanging(value);
                    ReportPropertyChanging("MasterCustomerID");
                    _MasterCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                    OnMasterCustomerIDChanged();
                }
            }
        }
        private global::System.String _MasterCustomerID;
        partial void OnMasterCustomerIDChanging(global::System.String value);
        partial void OnMasterCustomerIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int16> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // Assigning null over a stored number counts as a change. For example, 7 followed
                // by null fires both hooks and both reports, and the field ends as null.
                if (_SubCustomerID != value)
                {
                    OnSubCustomerIDChanging(value);
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                    OnSubCustomerIDChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int16> _SubCustomerID;
        partial void OnSubCustomerIDChanging(global::System.Nullable<global::System.Int16> value);
        partial void OnSubCustomerIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnCurrencyCodeChanging(value);
                    ReportPropertyChanging("CurrencyCode");
                    // The setter applies no format, length or case rule. Any string, or null, is
                    // stored as given.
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
        public global::System.String RateStructures
        {
            get
            {
                return _RateStructures;
            }
            set
            {
                // The value is a single string. The setter does not split, parse or validate its
                // contents.
                if (_RateStructures != value)
                {
                    OnRateStructuresChanging(value);
                    ReportPropertyChanging("RateStructures");
                    _RateStructures = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructures");
                    OnRateStructuresChanged();
                }
            }
        }
        private global::System.String _RateStructures;
        partial void OnRateStructuresChanging(global::System.String value);
        partial void OnRateStructuresChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SortType
        {
            get
            {
                return _SortType;
            }
            set
            {
                // Equal strings skip the notifications. Only a value that differs ordinally from
                // the stored one runs the sequence.
                if (_SortType != value)
                {
                    OnSortTypeChanging(value);
                    ReportPropertyChanging("SortType");
                    _SortType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SortType");
                    OnSortTypeChanged();
                }
            }
        }
        private global::System.String _SortType;
        partial void OnSortTypeChanging(global::System.String value);
        partial void OnSortTypeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String PredefinedProductIds
        {
            get
            {
                return _PredefinedProductIds;
            }
            set
            {
                if (_PredefinedProductIds != value)
                {
                    OnPredefinedProductIdsChanging(value);
                    ReportPropertyChanging("PredefinedProductIds");
                    // This is a single string field. Any list structure inside it is not parsed or
                    // checked by the setter.
                    _PredefinedProductIds = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PredefinedProductIds");
                    OnPredefinedProductIdsChanged();
                }
            }
        }
        private global::System.String _PredefinedProductIds;
        partial void OnPredefinedProductIdsChanging(global::System.String value);
        partial void OnPredefinedProductIdsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PredefinedSubsystems
        {
            get
            {
                return _PredefinedSubsystems;
            }
            set
            {
                if (_PredefinedSubsystems != value)
                {
                    OnPredefinedSubsystemsChanging(value);
                    ReportPropertyChanging("PredefinedSubsystems");
                    // As with the other non-key strings, null is a valid stored value here and is
                    // what a fresh object holds until something assigns this property.
                    _PredefinedSubsystems = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PredefinedSubsystems");
                    OnPredefinedSubsystemsChanged();
                }
            }
        }
        private global::System.String _PredefinedSubsystems;
        partial void OnPredefinedSubsystemsChanging(global::System.String value);
        partial void OnPredefinedSubsystemsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String PredefinedProductCategories
        {
            get
            {
                return _PredefinedProductCategories;
            }
            set
            {
                if (_PredefinedProductCategories != value)
                {
                    OnPredefinedProductCategoriesChanging(value);
                    ReportPropertyChanging("PredefinedProductCategories");
                    // No cross-check with Category, SubCategory or the other Predefined properties
                    // happens on set; each is stored independently.
                    _PredefinedProductCategories = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PredefinedProductCategories");
                    OnPredefinedProductCategoriesChanged();
                }
            }
        }
        private global::System.String _PredefinedProductCategories;
        partial void OnPredefinedProductCategoriesChanging(global::System.String value);
        partial void OnPredefinedProductCategoriesChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PredefinedProductClassesInclude
        {
            get
            {
                return _PredefinedProductClassesInclude;
            }
            set
            {
                // This property and PredefinedProductClassesExclude are separate fields. Setting
                // one never clears or adjusts the other, so both can hold values at once.
                if (_PredefinedProductClassesInclude != value)
                {
                    OnPredefinedProductClassesIncludeChanging(value);
                    ReportPropertyChanging("PredefinedProductClassesInclude");
                    _PredefinedProductClassesInclude = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PredefinedProductClassesInclude");
                    OnPredefinedProductClassesIncludeChanged();
                }
            }
        }
        private global::System.String _PredefinedProductClassesInclude;
        partial void OnPredefinedProductClassesIncludeChanging(global::System.String value);
        partial void OnPredefinedProductClassesIncludeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> ExcludePrimaryMbrGroup
        {
            get
            {
                return _ExcludePrimaryMbrGroup;
            }
            set
            {
                // This is a three-state Boolean. Moving from null to false passes the lifted !=
                // and fires the change, while false over false does not. Only direct assignment
                // can make it null again, because the factory always supplies true or false.
                if (_ExcludePrimaryMbrGroup != value)
                {
                    OnExcludePrimaryMbrGroupChanging(value);
                    ReportPropertyChanging("ExcludePrimaryMbrGroup");
                    // The nullable-value overload of SetValidValue stores null, true or false
                    // without raising an error.
                    _ExcludePrimaryMbrGroup = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExcludePrimaryMbrGroup");
                    OnExcludePrimaryMbrGroupChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _ExcludePrimaryMbrGroup;
        partial void OnExcludePrimaryMbrGroupChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnExcludePrimaryMbrGroupChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PredefinedProductClassesExclude
        {
            get
            {
                return _PredefinedProductClassesExclude;
            }
            set
            {
                // This follows the same pattern as PredefinedProductClassesInclude. Null is stored
                // and reported like any other value when the field held a string before.
                if (_PredefinedProductClassesExclude != value)
                {
                    OnPredefinedProductClassesExcludeChanging(value);
                    ReportPropertyChanging("PredefinedProductClassesExclude");
                    _PredefinedProductClassesExclude = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PredefinedProductClassesExclude");
                    OnPredefinedProductClassesExcludeChanged();
                }
            }
        }
        /// <summary>
        /// This is the last backing field. Like the others, it starts as null and is changed only
        /// through its setter or by field-based deserialization.
        /// </summary>
        private global::System.String _PredefinedProductClassesExclude;
        /// <summary>
        /// The Changing hook receives the incoming value before the store; the paired Changed hook
        /// below takes no argument and must read the property to see the result.
        /// </summary>
        partial void OnPredefinedProductClassesExcludeChanging(global::System.String value);
        partial void OnPredefinedProductClassesExcludeChanged();

        #endregion

    }
}

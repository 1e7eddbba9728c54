/*
 * Defines four Entity Framework entity types that carry the parameters and results of data-service
 * calls: a chapter search by zip, state and country filters, a customer lookup by token (input and
 * output), and a shopping-cart order lookup. Each type can be built with its static Create method,
 * which passes every argument through the public setter, or filled one property at a time. Each
 * setter compares the incoming value with its backing field. Only on a change does it wrap the
 * write in ReportPropertyChanging and ReportPropertyChanged and pass the value through
 * StructuralObject.SetValidValue. InternalKey is the entity key in all four types, and its setter
 * is the only one that rejects null.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// Holds the parameters of a chapter search. IsReference=true makes DataContractSerializer
    /// preserve object identity, so an instance referenced twice in one graph is written once and
    /// then referred to by id. The EdmEntityType attribute binds the class to the conceptual type
    /// of the same name in the given namespace, which Entity Framework needs to materialize it.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetZipLinkedChaptersInput")]
    public class GetZipLinkedChaptersInput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetZipLinkedChaptersInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="membershipProductId">Initial value of the MembershipProductId property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="languageCode">Initial value of the LanguageCode property.</param>
        /// <param name="searchOtherChapters">Initial value of the SearchOtherChapters property.</param>
        /// <param name="countryCodeFilter">Initial value of the CountryCodeFilter property.</param>
        /// <param name="stateCodeFilter">Initial value of the StateCodeFilter property.</param>
        /// <param name="zipCodeFilter">Initial value of the ZipCodeFilter property.</param>
        /// <param name="rowsToReturn">Initial value of the RowsToReturn property.</param>
        /// <param name="chapterIdsToExcludeInSearch">Initial value of the ChapterIdsToExcludeInSearch property.</param>
        public static GetZipLinkedChaptersInput CreateGetZipLinkedChaptersInput(global::System.String internalKey, global::System.String navigationKey, global::System.Int64 membershipProductId, global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.String languageCode, global::System.Boolean searchOtherChapters, global::System.String countryCodeFilter, global::System.String stateCodeFilter, global::System.String zipCodeFilter, global::System.Int32 rowsToReturn, global::System.String chapterIdsToExcludeInSearch)
        {
            // Every argument goes through its property setter rather than straight into a field,
            // so the null check and change notifications apply during construction too. On the new
            // object all fields start null, so a null string argument fails the setter's
            // inequality guard and leaves the property null without any notification. A non-null
            // argument raises one Changing/Changed pair.
            GetZipLinkedChaptersInput getZipLinkedChaptersInput = new GetZipLinkedChaptersInput();
            // A null internalKey does not throw here, because the new field is already null and
            // the setter body is skipped. The ConstraintException from SetValidValue only comes
            // when a non-null key is later replaced with null.
            getZipLinkedChaptersInput.InternalKey = internalKey;
            getZipLinkedChaptersInput.NavigationKey = navigationKey;
            // The long, int and bool parameters are non-nullable, so an object made by this
            // factory always has values in MembershipProductId, SubCustomerId, SearchOtherChapters
            // and RowsToReturn. The properties themselves still accept null afterwards.
            getZipLinkedChaptersInput.MembershipProductId = membershipProductId;
            getZipLinkedChaptersInput.MasterCustomerId = masterCustomerId;
            getZipLinkedChaptersInput.SubCustomerId = subCustomerId;
            getZipLinkedChaptersInput.LanguageCode = languageCode;
            getZipLinkedChaptersInput.SearchOtherChapters = searchOtherChapters;
            getZipLinkedChaptersInput.CountryCodeFilter = countryCodeFilter;
            getZipLinkedChaptersInput.StateCodeFilter = stateCodeFilter;
            getZipLinkedChaptersInput.ZipCodeFilter = zipCodeFilter;
            getZipLinkedChaptersInput.RowsToReturn = rowsToReturn;
            getZipLinkedChaptersInput.ChapterIdsToExcludeInSearch = chapterIdsToExcludeInSearch;
            return getZipLinkedChaptersInput;
        }
        #endregion
    
        #region Primitive Properties
        
        /// <summary>
        /// EntityKeyProperty=true makes this the entity key, and IsNullable=false marks it required
        /// in the model. The setter enforces the second rule through the false flag passed to
        /// SetValidValue.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // For strings, != compares contents ordinally. Assigning an equal string that is a
                // different instance therefore raises no notifications and leaves the field
                // untouched. Assigning "A" over "a" counts as a change.
                if (_InternalKey != value)
                {
                    // The Changing call must come before the field write and the Changed call
                    // after it, so the pair brackets exactly one assignment. Both receive the
                    // property's own name as a string, so a rename must update these literals too.
                    ReportPropertyChanging("InternalKey");
                    // With the flag false, SetValidValue throws System.Data.ConstraintException
                    // for null and returns any other string unchanged. For example, changing "abc"
                    // to null passes the guard, raises Changing, then throws here, so the field
                    // keeps "abc" and no Changed is raised.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        /// <summary>
        /// Optional in the model, unlike InternalKey. Null and empty string are both accepted and
        /// stored as given.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // The true flag tells SetValidValue that null is allowed, so this call returns
                    // the value as is and cannot throw.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// Stored as Nullable&lt;long&gt;, so "no product" is represented by null rather than by
        /// zero. Only the factory's non-nullable parameter forces a value.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> MembershipProductId
        {
            get
            {
                return _MembershipProductId;
            }
            set
            {
                // This uses lifted nullable comparison: null against null counts as equal, and
                // null against 5 counts as different. For example, with 42 stored, setting 42 does
                // nothing, while setting null raises both notifications and stores null.
                if (_MembershipProductId != value)
                {
                    ReportPropertyChanging("MembershipProductId");
                    // The nullable-value overload of SetValidValue takes no flag and returns its
                    // argument, so null is accepted here as well.
                    _MembershipProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembershipProductId");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _MembershipProductId;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LanguageCode
        {
            get
            {
                return _LanguageCode;
            }
            set
            {
                if (_LanguageCode != value)
                {
                    ReportPropertyChanging("LanguageCode");
                    _LanguageCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LanguageCode");
                }
            }
        }
        private global::System.String _LanguageCode;
        
        /// <summary>
        /// This has three states, true, false and null. A caller reading it must test HasValue
        /// before Value, or an InvalidOperationException is thrown when it is null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> SearchOtherChapters
        {
            get
            {
                return _SearchOtherChapters;
            }
            set
            {
                if (_SearchOtherChapters != value)
                {
                    ReportPropertyChanging("SearchOtherChapters");
                    _SearchOtherChapters = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SearchOtherChapters");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _SearchOtherChapters;
        
        /// <summary>
        /// The filter strings are stored exactly as passed, with no trimming, case change or format
        /// check in this class. Any matching rules belong to the code that consumes this input.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CountryCodeFilter
        {
            get
            {
                return _CountryCodeFilter;
            }
            set
            {
                if (_CountryCodeFilter != value)
                {
                    ReportPropertyChanging("CountryCodeFilter");
                    _CountryCodeFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CountryCodeFilter");
                }
            }
        }
        private global::System.String _CountryCodeFilter;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String StateCodeFilter
        {
            get
            {
                return _StateCodeFilter;
            }
            set
            {
                if (_StateCodeFilter != value)
                {
                    ReportPropertyChanging("StateCodeFilter");
                    _StateCodeFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StateCodeFilter");
                }
            }
        }
        private global::System.String _StateCodeFilter;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ZipCodeFilter
        {
            get
            {
                return _ZipCodeFilter;
            }
            set
            {
                if (_ZipCodeFilter != value)
                {
                    ReportPropertyChanging("ZipCodeFilter");
                    _ZipCodeFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ZipCodeFilter");
                }
            }
        }
        private global::System.String _ZipCodeFilter;
        
        /// <summary>
        /// Any int is accepted, including zero and negatives, since the setter performs no range
        /// check. Null is also allowed when the property is set directly rather than through the
        /// factory.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> RowsToReturn
        {
            get
            {
                return _RowsToReturn;
            }
            set
            {
                if (_RowsToReturn != value)
                {
                    ReportPropertyChanging("RowsToReturn");
                    _RowsToReturn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RowsToReturn");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _RowsToReturn;
        
        /// <summary>
        /// This is a single string rather than a collection. Nothing in this class splits or
        /// validates its contents.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ChapterIdsToExcludeInSearch
        {
            get
            {
                return _ChapterIdsToExcludeInSearch;
            }
            set
            {
                if (_ChapterIdsToExcludeInSearch != value)
                {
                    ReportPropertyChanging("ChapterIdsToExcludeInSearch");
                    _ChapterIdsToExcludeInSearch = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChapterIdsToExcludeInSearch");
                }
            }
        }
        private global::System.String _ChapterIdsToExcludeInSearch;
        #endregion
    
    }
    
    /// <summary>
    /// Holds the inputs for looking up a customer by token. It follows the same entity-key,
    /// serialization and change-notification pattern as the chapter search input.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetSSOCustomerByTokenInput")]
    public class GetSSOCustomerByTokenInput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetSSOCustomerByTokenInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="customerToken">Initial value of the CustomerToken property.</param>
        /// <param name="vendorUserName">Initial value of the VendorUserName property.</param>
        /// <param name="vendorPassword">Initial value of the VendorPassword property.</param>
        public static GetSSOCustomerByTokenInput CreateGetSSOCustomerByTokenInput(global::System.String internalKey, global::System.String navigationKey, global::System.String customerToken, global::System.String vendorUserName, global::System.String vendorPassword)
        {
            // All five parameters are strings, so unlike the other factories none of the
            // properties is guaranteed a value. Any null argument leaves its property null without
            // notifications, because the fresh field is already null.
            GetSSOCustomerByTokenInput getSSOCustomerByTokenInput = new GetSSOCustomerByTokenInput();
            getSSOCustomerByTokenInput.InternalKey = internalKey;
            getSSOCustomerByTokenInput.NavigationKey = navigationKey;
            getSSOCustomerByTokenInput.CustomerToken = customerToken;
            getSSOCustomerByTokenInput.VendorUserName = vendorUserName;
            getSSOCustomerByTokenInput.VendorPassword = vendorPassword;
            return getSSOCustomerByTokenInput;
        }
        #endregion
    
        #region Primitive Properties
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// The token is kept as an opaque string. This class neither checks its length nor
        /// transforms it.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CustomerToken
        {
            get
            {
                return _CustomerToken;
            }
            set
            {
                if (_CustomerToken != value)
                {
                    ReportPropertyChanging("CustomerToken");
                    _CustomerToken = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerToken");
                }
            }
        }
        private global::System.String _CustomerToken;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String VendorUserName
        {
            get
            {
                return _VendorUserName;
            }
            set
            {
                if (_VendorUserName != value)
                {
                    ReportPropertyChanging("VendorUserName");
                    _VendorUserName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VendorUserName");
                }
            }
        }
        private global::System.String _VendorUserName;
        
        /// <summary>
        /// Like every property here, this one carries DataMember, so DataContractSerializer writes
        /// its value along with the others whenever the object is serialized.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String VendorPassword
        {
            get
            {
                return _VendorPassword;
            }
            set
            {
                if (_VendorPassword != value)
                {
                    ReportPropertyChanging("VendorPassword");
                    _VendorPassword = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VendorPassword");
                }
            }
        }
        private global::System.String _VendorPassword;
        #endregion
    
    }
    
    /// <summary>
    /// Holds the result of the token lookup: the matched customer's e-mail and user name, plus two
    /// flags that report the outcome.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetSSOCustomerByTokenOutput")]
    public class GetSSOCustomerByTokenOutput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetSSOCustomerByTokenOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="email">Initial value of the Email property.</param>
        /// <param name="userName">Initial value of the UserName property.</param>
        /// <param name="userExists">Initial value of the UserExists property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetSSOCustomerByTokenOutput CreateGetSSOCustomerByTokenOutput(global::System.String internalKey, global::System.String navigationKey, global::System.String email, global::System.String userName, global::System.Boolean userExists, global::System.Boolean operationResult)
        {
            // userExists and operationResult arrive as plain bools, so an object made here always
            // has true or false in them. An object filled property by property may leave them
            // null, which readers must handle.
            GetSSOCustomerByTokenOutput getSSOCustomerByTokenOutput = new GetSSOCustomerByTokenOutput();
            getSSOCustomerByTokenOutput.InternalKey = internalKey;
            getSSOCustomerByTokenOutput.NavigationKey = navigationKey;
            getSSOCustomerByTokenOutput.Email = email;
            getSSOCustomerByTokenOutput.UserName = userName;
            getSSOCustomerByTokenOutput.UserExists = userExists;
            getSSOCustomerByTokenOutput.operationResult = operationResult;
            return getSSOCustomerByTokenOutput;
        }
        #endregion
    
        #region Primitive Properties
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Email
        {
            get
            {
                return _Email;
            }
            set
            {
                if (_Email != value)
                {
                    ReportPropertyChanging("Email");
                    _Email = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Email");
                }
            }
        }
        private global::System.String _Email;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String UserName
        {
            get
            {
                return _UserName;
            }
            set
            {
                if (_UserName != value)
                {
                    ReportPropertyChanging("UserName");
                    _UserName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserName");
                }
            }
        }
        private global::System.String _UserName;
        
        /// <summary>
        /// Null here means the value was never set, which the code keeps distinct from false.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> UserExists
        {
            get
            {
                return _UserExists;
            }
            set
            {
                if (_UserExists != value)
                {
                    ReportPropertyChanging("UserExists");
                    _UserExists = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserExists");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _UserExists;
        
        /// <summary>
        /// The property, its backing field and both notification strings all use the lowercase name
        /// operationResult. Renaming it means changing all four together with the factory
        /// assignment.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;
        #endregion
 
    }
    
    /// <summary>
    /// Holds the inputs for fetching a shopping-cart order. It follows the same key, serialization
    /// and notification pattern as the other three types.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetShoppingCartOrderInput")]
    public class GetShoppingCartOrderInput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetShoppingCartOrderInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="orderSessionStateKey">Initial value of the OrderSessionStateKey property.</param>
        /// <param name="orderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="useBPAAudit">Initial value of the UseBPAAudit property.</param>
        /// <param name="isRenewal">Initial value of the IsRenewal property.</param>
        public static GetShoppingCartOrderInput CreateGetShoppingCartOrderInput(global::System.String internalKey, global::System.String navigationKey, global::System.String orderSessionStateKey, global::System.String orderNumber, global::System.Boolean useBPAAudit, global::System.Boolean isRenewal)
        {
            // The two bool parameters guarantee non-null UseBPAAudit and IsRenewal on objects made
            // here. The string arguments follow the usual rule that null leaves the fresh property
            // null with no notification.
            GetShoppingCartOrderInput getShoppingCartOrderInput = new GetShoppingCartOrderInput();
            getShoppingCartOrderInput.InternalKey = internalKey;
            getShoppingCartOrderInput.NavigationKey = navigationKey;
            getShoppingCartOrderInput.OrderSessionStateKey = orderSessionStateKey;
            getShoppingCartOrderInput.OrderNumber = orderNumber;
            getShoppingCartOrderInput.UseBPAAudit = useBPAAudit;
            getShoppingCartOrderInput.IsRenewal = isRenewal;
            return getShoppingCartOrderInput;
        }
        #endregion
    
        #region Primitive Properties
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// This is not part of the entity key; only InternalKey carries EntityKeyProperty=true in
        /// this type.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String OrderSessionStateKey
        {
            get
            {
                return _OrderSessionStateKey;
            }
            set
            {
                if (_OrderSessionStateKey != value)
                {
                    ReportPropertyChanging("OrderSessionStateKey");
                    _OrderSessionStateKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderSessionStateKey");
                }
            }
        }
        private global::System.String _OrderSessionStateKey;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                if (_OrderNumber != value)
                {
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }
        private global::System.String _OrderNumber;
        
        /// <summary>
        /// This is a nullable flag, so true, false and unset are three distinct values. The name is
        /// used as it stands in the notification strings.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> UseBPAAudit
        {
            get
            {
                return _UseBPAAudit;
            }
            set
            {
                if (_UseBPAAudit != value)
                {
                    ReportPropertyChanging("UseBPAAudit");
                    _UseBPAAudit = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UseBPAAudit");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _UseBPAAudit;
        
        /// <summary>
        /// As with the other nullable flags, a direct assignment of null is accepted and stored.
        /// Consumers should read it with HasValue or GetValueOrDefault.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IsRenewal
        {
            get
            {
                return _IsRenewal;
            }
            set
            {
                // The lifted comparison means switching between true and null counts as a change
                // and raises both notifications. Repeating the stored value raises none.
                if (_IsRenewal != value)
                {
                    ReportPropertyChanging("IsRenewal");
                    _IsRenewal = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsRenewal");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsRenewal;
        #endregion
    
    }
}

/*
 * Defines an entity holding one required string key and twelve optional values: nine more strings
 * and three nullable Int32 numbers. It has no relationships to other entities. Each setter runs an
 * inequality guard, then a Changing hook, a change report, a store through SetValidValue, a
 * changed report and a Changed hook, so a value equal to the current one produces no
 * notifications. The factory builds a blank object and routes all thirteen arguments through those
 * setters, widening its three Int32 arguments to the nullable property types. Only InternalKey is
 * stored with the non-null check.
 */
using System;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// Generated Data Model representing an entity of type 'SubgroupRosterInput'
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="SubgroupRosterInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class SubgroupRosterInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new SubgroupRosterInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="SegmentOwnerMasterCustomerId">Initial value of the SegmentOwnerMasterCustomerId property.</param>
        /// <param name="SegmentOwnerSubCustomerId">Initial value of the SegmentOwnerSubCustomerId property.</param>
        /// <param name="FirstName">Initial value of the FirstName property.</param>
        /// <param name="LastName">Initial value of the LastName property.</param>
        /// <param name="City">Initial value of the City property.</param>
        /// <param name="Email">Initial value of the Email property.</param>
        /// <param name="StateCode">Initial value of the StateCode property.</param>
        /// <param name="CountryCode">Initial value of the CountryCode property.</param>
        /// <param name="PageNumber">Initial value of the PageNumber property.</param>
        /// <param name="PageSize">Initial value of the PageSize property.</param>
        /// <param name="Membership">Initial value of the Membership property.</param>
        public static SubgroupRosterInput CreateSubgroupRosterInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String SegmentOwnerMasterCustomerId, global::System.Int32 SegmentOwnerSubCustomerId, global::System.String FirstName, global::System.String LastName, global::System.String City, global::System.String Email, global::System.String StateCode, global::System.String CountryCode, global::System.Int32 PageNumber, global::System.Int32 PageSize, global::System.String Membership)
        {
            // Every field of the new object is null, so each guard below compares its argument
            // against null; the fields are independent, so the order of assignment has no effect
            // on the result.
            SubgroupRosterInput subgroupRosterInput = new SubgroupRosterInput();
            // A null InternalKey equals the starting null and skips its setter, so the key's null
            // check does not fire during construction.
            subgroupRosterInput.InternalKey = InternalKey;
            subgroupRosterInput.NavigationKey = NavigationKey;
            subgroupRosterInput.SegmentOwnerMasterCustomerId = SegmentOwnerMasterCustomerId;
            // The Int32 argument widens to Nullable<Int32>; any number, 0 included, differs from
            // the starting null and is stored.
            subgroupRosterInput.SegmentOwnerSubCustomerId = SegmentOwnerSubCustomerId;
            // A null string for an optional value matches the starting null and is skipped. An
            // empty string is not null, so it differs and is stored as empty.
            subgroupRosterInput.FirstName = FirstName;
            subgroupRosterInput.LastName = LastName;
            subgroupRosterInput.City = City;
            subgroupRosterInput.Email = Email;
            subgroupRosterInput.StateCode = StateCode;
            subgroupRosterInput.CountryCode = CountryCode;
            // PageNumber and PageSize arrive as plain Int32 and are stored without a range check,
            // so 0 or negative numbers pass through unchanged.
            subgroupRosterInput.PageNumber = PageNumber;
            subgroupRosterInput.PageSize = PageSize;
            subgroupRosterInput.Membership = Membership;
            // The returned object has all three nullable Int32 properties set and only those
            // string properties whose arguments were non-null.
            return subgroupRosterInput;
        }
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares content, so a different instance with the same text
                // is not a change.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Because the flag is false, a null key is rejected by SetValidValue with an
                    // exception before the field changes.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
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
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passed with true, so NavigationKey may hold null.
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
        public global::System.String SegmentOwnerMasterCustomerId
        {
            get
            {
                return _SegmentOwnerMasterCustomerId;
            }
            set
            {
                // This identifier is a string, whereas SegmentOwnerSubCustomerId is a nullable
                // Int32, so the two are compared and stored through different SetValidValue
                // overloads.
                if (_SegmentOwnerMasterCustomerId != value)
                {
                    OnSegmentOwnerMasterCustomerIdChanging(value);
                    ReportPropertyChanging("SegmentOwnerMasterCustomerId");
                    // Null passes SetValidValue here because the nullable flag is true.
                    _SegmentOwnerMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentOwnerMasterCustomerId");
                    OnSegmentOwnerMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _SegmentOwnerMasterCustomerId;
        partial void OnSegmentOwnerMasterCustomerIdChanging(global::System.String value);
        partial void OnSegmentOwnerMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> SegmentOwnerSubCustomerId
        {
            get
            {
                return _SegmentOwnerSubCustomerId;
            }
            set
            {
                // The lifted comparison treats null to 0 and 0 to null as changes, while 0 to 0 is
                // not.
                if (_SegmentOwnerSubCustomerId != value)
                {
                    OnSegmentOwnerSubCustomerIdChanging(value);
                    ReportPropertyChanging("SegmentOwnerSubCustomerId");
                    // The nullable Int32 overload takes no flag, and null is a valid stored value.
                    _SegmentOwnerSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SegmentOwnerSubCustomerId");
                    OnSegmentOwnerSubCustomerIdChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SegmentOwnerSubCustomerId;
        partial void OnSegmentOwnerSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnSegmentOwnerSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FirstName
        {
            get
            {
                return _FirstName;
            }
            set
            {
                // The guard is case-sensitive: changing "abc" to "ABC" differs under string != and
                // fires the notifications.
                if (_FirstName != value)
                {
                    OnFirstNameChanging(value);
                    ReportPropertyChanging("FirstName");
                    // Stored with the nullable flag, so null clears FirstName.
                    _FirstName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FirstName");
                    OnFirstNameChanged();
                }
            }
        }
        private global::System.String _FirstName;
        partial void OnFirstNameChanging(global::System.String value);
        partial void OnFirstNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String LastName
        {
            get
            {
                return _LastName;
            }
            set
            {
                if (_LastName != value)
                {
                    OnLastNameChanging(value);
                    ReportPropertyChanging("LastName");
                    // The value is stored as given, with no trimming or case change before
                    // SetValidValue.
                    _LastName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LastName");
                    OnLastNameChanged();
                }
            }
        }
        private global::System.String _LastName;
        partial void OnLastNameChanging(global::System.String value);
        partial void OnLastNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String City
        {
            get
            {
                return _City;
            }
            set
            {
                if (_City != value)
                {
                    // At this point the Changing hook sees the proposed city while _City still
                    // holds the previous one.
                    OnCityChanging(value);
                    ReportPropertyChanging("City");
                    _City = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("City");
                    OnCityChanged();
                }
            }
        }
        private global::System.String _City;
        partial void OnCityChanging(global::System.String value);
        partial void OnCityChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnEmailChanging(value);
                    ReportPropertyChanging("Email");
                    // No format check is made on this value; any string, or null, is accepted.
                    _Email = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Email");
                    OnEmailChanged();
                }
            }
        }
        private global::System.String _Email;
        partial void OnEmailChanging(global::System.String value);
        partial void OnEmailChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String StateCode
        {
            get
            {
                return _StateCode;
            }
            set
            {
                if (_StateCode != value)
                {
                    OnStateCodeChanging(value);
                    ReportPropertyChanging("StateCode");
                    // No length or format check is applied, so a code of any length is stored.
                    _StateCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StateCode");
                    OnStateCodeChanged();
                }
            }
        }
        private global::System.String _StateCode;
        partial void OnStateCodeChanging(global::System.String value);
        partial void OnStateCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CountryCode
        {
            get
            {
                return _CountryCode;
            }
            set
            {
                if (_CountryCode != value)
                {
                    OnCountryCodeChanging(value);
                    ReportPropertyChanging("CountryCode");
                    // Like StateCode, the value is stored without validation apart from
                    // SetValidValue's null handling, which allows null here.
                    _CountryCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CountryCode");
                    OnCountryCodeChanged();
                }
            }
        }
        private global::System.String _CountryCode;
        partial void OnCountryCodeChanging(global::System.String value);
        partial void OnCountryCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> PageNumber
        {
            get
            {
                return _PageNumber;
            }
            set
            {
                // With lifted !=, setting 1 when the field holds 1 does nothing, while setting
                // null when it holds 1 reports a change.
                if (_PageNumber != value)
                {
                    OnPageNumberChanging(value);
                    ReportPropertyChanging("PageNumber");
                    // The nullable overload enforces no minimum, so 0 and negative page numbers
                    // are kept.
                    _PageNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageNumber");
                    OnPageNumberChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _PageNumber;
        partial void OnPageNumberChanging(Nullable<global::System.Int32> value);
        partial void OnPageNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> PageSize
        {
            get
            {
                return _PageSize;
            }
            set
            {
                if (_PageSize != value)
                {
                    OnPageSizeChanging(value);
                    ReportPropertyChanging("PageSize");
                    // Stored unchecked; a size of 0 stays 0 rather than being replaced by a
                    // default.
                    _PageSize = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageSize");
                    OnPageSizeChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _PageSize;
        partial void OnPageSizeChanging(Nullable<global::System.Int32> value);
        partial void OnPageSizeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Membership
        {
            get
            {
                return _Membership;
            }
            set
            {
                if (_Membership != value)
                {
                    OnMembershipChanging(value);
                    ReportPropertyChanging("Membership");
                    // Null is accepted because the nullable flag is true.
                    _Membership = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Membership");
                    OnMembershipChanged();
                }
            }
        }
        private global::System.String _Membership;
        /// <summary>
        /// These are the last pair of hooks; like the others, they do nothing unless another part
        /// of this partial class gives them a body.
        /// </summary>
        partial void OnMembershipChanging(global::System.String value);
        partial void OnMembershipChanged();

        #endregion

    }
}

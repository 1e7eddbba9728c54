/*
 * Defines three Entity Framework entity types: a request record of scalar values, a response
 * record with a result flag, and address rows that belong to a response through one relationship.
 * Every scalar property uses the same setter sequence: skip if unchanged, call a partial Changing
 * hook, report the pending change, store through StructuralObject.SetValidValue, report
 * completion, then call a partial Changed hook. The address and response types share the
 * relationship named CustomerPrimaryAddressesOutputAddressesToCustomerPrimaryAddress. An address
 * sees it as a single reference and the response sees it as a collection, and the relationship
 * manager keeps both ends in step. Each static Create method builds a detached instance by
 * assigning every argument through these setters, so the same guards and checks apply as for later
 * edits.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CustomerPrimaryAddress")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class CustomerPrimaryAddress : BusinessEntity
    {
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            // A read returns the backing field as stored, with nothing converted or validated on
            // the way out, so a freshly constructed instance reports null here.
            get
            {
                return _InternalKey;
            }
            set
            {
                // Strings compare by value here, so assigning "A17" over an existing "A17" returns
                // at once. No hooks run, no change notifications go out, and the entity is not
                // marked as modified.
                if (_InternalKey != value)
                {
                    // The Changing hook runs before anything is reported or stored, so an
                    // implementation can still read the old _InternalKey and compare it with the
                    // proposed value.
                    OnInternalKeyChanging(value);
                    // The name passed here and to ReportPropertyChanged must match the property
                    // name exactly. The two calls bracket the field write, so listeners see the
                    // old value before the write and the new value after it.
                    ReportPropertyChanging("InternalKey");
                    // Passing false marks the key as non-nullable, and SetValidValue throws a
                    // ConstraintException for null. The throw comes after ReportPropertyChanging
                    // but before the field is written, so the previous key survives a rejected
                    // assignment.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // Runs only after the new value is stored and reported, so a Changed
                    // implementation reads the updated key.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key. It starts as null and stays null until a non-null
        /// value passes through the setter.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Partial hook declarations for the key. When a hook has no body anywhere in the class,
        /// calls to it are removed, so the setter does no extra work for it.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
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
                // Unlike the key, NavigationKey may be cleared. A null compared with a stored
                // string counts as a change and goes through the full sequence.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // The true flag lets SetValidValue accept null for this optional column;
                    // non-null strings are stored as given.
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
                // Each optional string property from here on follows the NavigationKey pattern: a
                // value-equality guard, hooks around the change reports, and a nullable
                // SetValidValue store.
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // The guard uses lifted comparison on Nullable<int>. Null against null is equal
                // and skipped, null against 5 (either way round) is a change, and 5 against 5 is
                // skipped.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // This single-argument overload for a nullable value type takes no nullability
                    // flag, so a null assignment is stored as null.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Null until something is assigned. CreateCustomerPrimaryAddress always stores a number
        /// here because its parameter is a plain Int32.
        /// </summary>
        private Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LabelName
        {
            get
            {
                return _LabelName;
            }
            set
            {
                if (_LabelName != value)
                {
                    OnLabelNameChanging(value);
                    ReportPropertyChanging("LabelName");
                    _LabelName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LabelName");
                    OnLabelNameChanged();
                }
            }
        }
        private global::System.String _LabelName;
        partial void OnLabelNameChanging(global::System.String value);
        partial void OnLabelNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Address1
        {
            get
            {
                return _Address1;
            }
            set
            {
                if (_Address1 != value)
                {
                    OnAddress1Changing(value);
                    ReportPropertyChanging("Address1");
                    _Address1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Address1");
                    OnAddress1Changed();
                }
            }
        }
        private global::System.String _Address1;
        partial void OnAddress1Changing(global::System.String value);
        partial void OnAddress1Changed();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    OnCityChanging(value);
                    ReportPropertyChanging("City");
                    _City = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CountryCode
        {
            get
            {
                return _CountryCode;
            }
            set
            {
                // Nothing in this type keeps CountryCode and Country consistent with each other;
                // each is guarded and stored on its own.
                if (_CountryCode != value)
                {
                    OnCountryCodeChanging(value);
                    ReportPropertyChanging("CountryCode");
                    _CountryCode = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String State
        {
            get
            {
                return _State;
            }
            set
            {
                if (_State != value)
                {
                    OnStateChanging(value);
                    ReportPropertyChanging("State");
                    _State = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("State");
                    OnStateChanged();
                }
            }
        }
        private global::System.String _State;
        partial void OnStateChanging(global::System.String value);
        partial void OnStateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Country
        {
            get
            {
                return _Country;
            }
            set
            {
                if (_Country != value)
                {
                    OnCountryChanging(value);
                    ReportPropertyChanging("Country");
                    _Country = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Country");
                    OnCountryChanged();
                }
            }
        }
        private global::System.String _Country;
        partial void OnCountryChanging(global::System.String value);
        partial void OnCountryChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CompanyName
        {
            get
            {
                return _CompanyName;
            }
            set
            {
                if (_CompanyName != value)
                {
                    OnCompanyNameChanging(value);
                    ReportPropertyChanging("CompanyName");
                    _CompanyName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CompanyName");
                    OnCompanyNameChanged();
                }
            }
        }
        private global::System.String _CompanyName;
        partial void OnCompanyNameChanging(global::System.String value);
        partial void OnCompanyNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> CustomerAddressId
        {
            get
            {
                return _CustomerAddressId;
            }
            set
            {
                // Same lifted comparison as SubCustomerId, over the full Int64 range. Null to 0
                // counts as a change, and 0 to 0 does not.
                if (_CustomerAddressId != value)
                {
                    OnCustomerAddressIdChanging(value);
                    ReportPropertyChanging("CustomerAddressId");
                    // As with the other nullable numbers, null is allowed here and is stored as
                    // is.
                    _CustomerAddressId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerAddressId");
                    OnCustomerAddressIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _CustomerAddressId;
        partial void OnCustomerAddressIdChanging(Nullable<global::System.Int64> value);
        partial void OnCustomerAddressIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PostalCode
        {
            get
            {
                return _PostalCode;
            }
            set
            {
                if (_PostalCode != value)
                {
                    OnPostalCodeChanging(value);
                    ReportPropertyChanging("PostalCode");
                    _PostalCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PostalCode");
                    OnPostalCodeChanged();
                }
            }
        }
        private global::System.String _PostalCode;
        partial void OnPostalCodeChanging(global::System.String value);
        partial void OnPostalCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AddressStatusCode
        {
            get
            {
                return _AddressStatusCode;
            }
            set
            {
                // AddressStatusCode is kept as a free string; the setter places no restriction on
                // which codes are accepted.
                if (_AddressStatusCode != value)
                {
                    OnAddressStatusCodeChanging(value);
                    ReportPropertyChanging("AddressStatusCode");
                    _AddressStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddressStatusCode");
                    OnAddressStatusCodeChanged();
                }
            }
        }
        private global::System.String _AddressStatusCode;
        partial void OnAddressStatusCodeChanging(global::System.String value);
        partial void OnAddressStatusCodeChanged();

        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CustomerPrimaryAddressesOutputAddressesToCustomerPrimaryAddress", "CustomerPrimaryAddressesOutput")]
        public CustomerPrimaryAddressesOutput Addresses
        {
            // Follows the relationship from the address side. The role named
            // CustomerPrimaryAddressesOutput is the single response row that this address belongs
            // to.
            get
            {
                // Returns the Value of the EntityReference for that role, which is null when no
                // response is related to this address.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CustomerPrimaryAddressesOutput>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerPrimaryAddressesOutputAddressesToCustomerPrimaryAddress", "CustomerPrimaryAddressesOutput").Value;
            }
            // Assigning a response places this address in that response's Addresses collection and
            // removes it from any previous one. Assigning null severs the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CustomerPrimaryAddressesOutput>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerPrimaryAddressesOutputAddressesToCustomerPrimaryAddress", "CustomerPrimaryAddressesOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<CustomerPrimaryAddressesOutput> AddressesReference
        {
            // Exposes the EntityReference itself rather than its Value, so callers can reach
            // members such as Load, IsLoaded and EntityKey. Browsable(false) keeps it out of
            // designer property grids.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CustomerPrimaryAddressesOutput>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerPrimaryAddressesOutputAddressesToCustomerPrimaryAddress", "CustomerPrimaryAddressesOutput");
            }
            set
            {
                // A null assignment is ignored rather than clearing the link. A non-null reference
                // is adopted through InitializeRelatedReference, which binds a reference object
                // created elsewhere, such as one produced by deserialization, to this entity.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CustomerPrimaryAddressesOutput>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerPrimaryAddressesOutputAddressesToCustomerPrimaryAddress", "CustomerPrimaryAddressesOutput", value);
                }
            }
        }

        #endregion
        #region Factory Method
    
        /// <summary>
        /// Create a new CustomerPrimaryAddress object.
        /// </summary>
        public static CustomerPrimaryAddress CreateCustomerPrimaryAddress(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String LabelName, global::System.String Address1, global::System.String City, global::System.String CountryCode, global::System.String State, global::System.String Country, global::System.String CompanyName, global::System.Int64 CustomerAddressId, global::System.String PostalCode, global::System.String AddressStatusCode)
        {
            // The new address is detached. No context tracks it, and no response owns it until
            // Addresses is set or it is added to a response's collection.
            CustomerPrimaryAddress customerPrimaryAddress = new CustomerPrimaryAddress();
            // If InternalKey is null, the guard compares null with the fresh null field and
            // returns before SetValidValue runs. No exception is raised, and the key stays null.
            customerPrimaryAddress.InternalKey = InternalKey;
            customerPrimaryAddress.NavigationKey = NavigationKey;
            customerPrimaryAddress.MasterCustomerId = MasterCustomerId;
            // The Int32 argument converts implicitly to Nullable<int>, so this factory never
            // leaves SubCustomerId null. Passing 0 stores 0, because 0 differs from the initial
            // null.
            customerPrimaryAddress.SubCustomerId = SubCustomerId;
            customerPrimaryAddress.LabelName = LabelName;
            customerPrimaryAddress.Address1 = Address1;
            customerPrimaryAddress.City = City;
            customerPrimaryAddress.CountryCode = CountryCode;
            customerPrimaryAddress.State = State;
            customerPrimaryAddress.Country = Country;
            customerPrimaryAddress.CompanyName = CompanyName;
            // The same implicit conversion applies to the Int64 argument, so CustomerAddressId
            // always ends up holding a number after this call.
            customerPrimaryAddress.CustomerAddressId = CustomerAddressId;
            customerPrimaryAddress.PostalCode = PostalCode;
            customerPrimaryAddress.AddressStatusCode = AddressStatusCode;
            // The assignments do not depend on one another. Their order matters only to a Changed
            // hook that reads properties assigned after it.
            return customerPrimaryAddress;
        }

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CustomerPrimaryAddressesInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class CustomerPrimaryAddressesInput : BusinessEntity
    {
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            // This type declares no navigation properties. It carries only scalar values and is
            // not linked to the address or response types by any relationship here.
            get
            {
                return _InternalKey;
            }
            set
            {
                // The same value-equality guard as the address type applies, so repeating the
                // current key is a no-op.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The non-null key rule holds here as well. A null assigned over an existing
                    // key throws, and the old key is kept.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    OnCityChanging(value);
                    ReportPropertyChanging("City");
                    _City = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String State
        {
            get
            {
                return _State;
            }
            set
            {
                if (_State != value)
                {
                    OnStateChanging(value);
                    ReportPropertyChanging("State");
                    _State = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("State");
                    OnStateChanged();
                }
            }
        }
        private global::System.String _State;
        partial void OnStateChanging(global::System.String value);
        partial void OnStateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Country
        {
            get
            {
                return _Country;
            }
            set
            {
                if (_Country != value)
                {
                    OnCountryChanging(value);
                    ReportPropertyChanging("Country");
                    _Country = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Country");
                    OnCountryChanged();
                }
            }
        }
        private global::System.String _Country;
        partial void OnCountryChanging(global::System.String value);
        partial void OnCountryChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CompanyName
        {
            get
            {
                return _CompanyName;
            }
            set
            {
                if (_CompanyName != value)
                {
                    OnCompanyNameChanging(value);
                    ReportPropertyChanging("CompanyName");
                    _CompanyName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CompanyName");
                    OnCompanyNameChanged();
                }
            }
        }
        private global::System.String _CompanyName;
        partial void OnCompanyNameChanging(global::System.String value);
        partial void OnCompanyNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RecordType
        {
            get
            {
                return _RecordType;
            }
            set
            {
                // RecordType is an unconstrained optional string; any text, or null, is stored as
                // given.
                if (_RecordType != value)
                {
                    OnRecordTypeChanging(value);
                    ReportPropertyChanging("RecordType");
                    _RecordType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RecordType");
                    OnRecordTypeChanged();
                }
            }
        }
        private global::System.String _RecordType;
        partial void OnRecordTypeChanging(global::System.String value);
        partial void OnRecordTypeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> ActiveOnly
        {
            get
            {
                return _ActiveOnly;
            }
            set
            {
                // Nullable<bool> has three states, and the lifted comparison keeps them apart.
                // Null to false is a change, false to false is not, and true to null is a change.
                if (_ActiveOnly != value)
                {
                    OnActiveOnlyChanging(value);
                    ReportPropertyChanging("ActiveOnly");
                    _ActiveOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActiveOnly");
                    OnActiveOnlyChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _ActiveOnly;
        partial void OnActiveOnlyChanging(Nullable<global::System.Boolean> value);
        partial void OnActiveOnlyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IncludeBadAddresses
        {
            get
            {
                return _IncludeBadAddresses;
            }
            set
            {
                // IncludeBadAddresses is stored independently of ActiveOnly; nothing in this type
                // combines or checks the two flags against each other.
                if (_IncludeBadAddresses != value)
                {
                    OnIncludeBadAddressesChanging(value);
                    ReportPropertyChanging("IncludeBadAddresses");
                    _IncludeBadAddresses = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IncludeBadAddresses");
                    OnIncludeBadAddressesChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IncludeBadAddresses;
        partial void OnIncludeBadAddressesChanging(Nullable<global::System.Boolean> value);
        partial void OnIncludeBadAddressesChanged();

        #endregion
    
        #region Factory Method
    
        /// <summary>
        /// Create a new CustomerPrimaryAddressesInput object.
        /// </summary>
        public static CustomerPrimaryAddressesInput CreateCustomerPrimaryAddressesInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String City, global::System.String State, global::System.String Country, global::System.String CompanyName, global::System.String RecordType, global::System.Boolean ActiveOnly, global::System.Boolean IncludeBadAddresses)
        {
            // Builds a detached request by passing each argument through its setter. The key and
            // nullability checks apply exactly as they would for later edits.
            CustomerPrimaryAddressesInput customerPrimaryAddressesInput = new CustomerPrimaryAddressesInput();
            customerPrimaryAddressesInput.InternalKey = InternalKey;
            customerPrimaryAddressesInput.NavigationKey = NavigationKey;
            customerPrimaryAddressesInput.City = City;
            customerPrimaryAddressesInput.State = State;
            customerPrimaryAddressesInput.Country = Country;
            customerPrimaryAddressesInput.CompanyName = CompanyName;
            customerPrimaryAddressesInput.RecordType = RecordType;
            // The bool arguments convert to Nullable<bool>, so both flags come out true or false
            // and never null. Even false is stored and reported, because it differs from the
            // initial null.
            customerPrimaryAddressesInput.ActiveOnly = ActiveOnly;
            customerPrimaryAddressesInput.IncludeBadAddresses = IncludeBadAddresses;
            // The returned object has a key only if a non-null InternalKey was supplied; a null
            // argument leaves the key null without throwing.
            return customerPrimaryAddressesInput;
        }

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CustomerPrimaryAddressesOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class CustomerPrimaryAddressesOutput : BusinessEntity
    {
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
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
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // As in the other types, the key column rejects null once the field holds a
                    // value, because SetValidValue is called with false.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // This property name starts with a lowercase letter. The strings passed to
                // ReportPropertyChanging and ReportPropertyChanged must keep that exact casing to
                // match the property.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // The result flag can be null, true or false, and the one-argument
                    // SetValidValue stores a null unchanged.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItemAttribute(ElementName="CustomerPrimaryAddress", Type = typeof(CustomerPrimaryAddress))]
        [XmlArrayAttribute("Addresses")]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CustomerPrimaryAddressesOutputAddressesToCustomerPrimaryAddress", "CustomerPrimaryAddress")]
        public global::System.Data.Objects.DataClasses.EntityCollection<CustomerPrimaryAddress> Addresses
        {
            // XML serialization writes this collection as an Addresses element with one
            // CustomerPrimaryAddress child per row. The address side is marked XmlIgnore, so XML
            // follows the relationship only downward and avoids a loop. The data-contract
            // serializer handles both directions through IsReference=true.
            get
            {
                // Returns this response's collection for the CustomerPrimaryAddress role. Adding
                // an address sets that address's Addresses reference to this response, so after
                // adding two rows Count is 2 and each row points back here.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CustomerPrimaryAddress>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerPrimaryAddressesOutputAddressesToCustomerPrimaryAddress", "CustomerPrimaryAddress");
            }
            set
            {
                // A null assignment is ignored. A non-null collection goes to
                // InitializeRelatedCollection, which binds a collection built elsewhere, such as
                // by a deserializer, to this entity.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CustomerPrimaryAddress>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerPrimaryAddressesOutputAddressesToCustomerPrimaryAddress", "CustomerPrimaryAddress", value);
                }
            }
        }

        #endregion
        #region Factory Method
    
        /// <summary>
        /// Create a new CustomerPrimaryAddressesOutput object.
        /// </summary>
        public static CustomerPrimaryAddressesOutput CreateCustomerPrimaryAddressesOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            // The new response is detached, and its Addresses collection starts empty until rows
            // are added to it.
            CustomerPrimaryAddressesOutput customerPrimaryAddressesOutput = new CustomerPrimaryAddressesOutput();
            customerPrimaryAddressesOutput.InternalKey = InternalKey;
            customerPrimaryAddressesOutput.NavigationKey = NavigationKey;
            // The Boolean argument converts to Nullable<bool>, so a response built here always
            // carries true or false, never null.
            customerPrimaryAddressesOutput.operationResult = operationResult;
            // No address rows are attached by this factory; callers add them to Addresses or set
            // each row's Addresses reference afterwards.
            return customerPrimaryAddressesOutput;
        }

        #endregion
    }

    #endregion
}

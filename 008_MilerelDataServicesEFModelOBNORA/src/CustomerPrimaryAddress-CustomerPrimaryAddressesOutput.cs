/*
 * Defines three Entity Framework entity types that share one shape: a required string InternalKey
 * as the entity key, a nullable NavigationKey, and further nullable scalar properties, each type
 * built through its own static factory. CustomerPrimaryAddress holds one address record.
 * CustomerPrimaryAddressesInput holds address-like fields plus two nullable boolean flags.
 * CustomerPrimaryAddressesOutput holds a nullable operationResult and a collection of
 * CustomerPrimaryAddress. The output and the address are the two ends of one relationship, reached
 * through the RelationshipManager by the same relationship name, so setting either end updates the
 * other. Every scalar setter skips equal values and otherwise wraps the assignment in change
 * notifications, with optional partial hooks on each non-key property.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using Milerel.DataServices.Common.Interfaces;
    using System.Xml.Serialization;
    using System.Runtime.Serialization;
    using System.ComponentModel;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CustomerPrimaryAddress")]
    public partial class CustomerPrimaryAddress : BusinessEntity
    {
        /// <summary>
        /// Create a new CustomerPrimaryAddress object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="LabelName">Initial value of the LabelName property.</param>
        /// <param name="Address1">Initial value of the Address1 property.</param>
        /// <param name="City">Initial value of the City property.</param>
        /// <param name="CountryCode">Initial value of the CountryCode property.</param>
        /// <param name="State">Initial value of the State property.</param>
        /// <param name="Country">Initial value of the Country property.</param>
        /// <param name="CompanyName">Initial value of the CompanyName property.</param>
        /// <param name="CustomerAddressId">Initial value of the CustomerAddressId property.</param>
        /// <param name="PostalCode">Initial value of the PostalCode property.</param>
        /// <param name="AddressStatusCode">Initial value of the AddressStatusCode property.</param>
        public static CustomerPrimaryAddress CreateCustomerPrimaryAddress(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String LabelName, global::System.String Address1, global::System.String City, global::System.String CountryCode, global::System.String State, global::System.String Country, global::System.String CompanyName, global::System.Int64 CustomerAddressId, global::System.String PostalCode, global::System.String AddressStatusCode)
        {
            // Builds a new, untracked entity by running each scalar setter in turn, so the same
            // checks, hooks and notifications apply as for any later edit. No context is involved,
            // so the object stays detached until something adds or attaches it.
            CustomerPrimaryAddress customerPrimaryAddress = new CustomerPrimaryAddress();
            // Set first, through a setter that passes false to SetValidValue, so a null
            // InternalKey throws here and none of the later properties get filled in.
            customerPrimaryAddress.InternalKey = InternalKey;
            customerPrimaryAddress.NavigationKey = NavigationKey;
            customerPrimaryAddress.MasterCustomerId = MasterCustomerId;
            // The int argument widens implicitly to the Nullable<int> property, so the factory can
            // never produce a null SubCustomerId even though the property allows one; passing 7
            // stores 7 with HasValue true.
            customerPrimaryAddress.SubCustomerId = SubCustomerId;
            customerPrimaryAddress.LabelName = LabelName;
            customerPrimaryAddress.Address1 = Address1;
            customerPrimaryAddress.City = City;
            customerPrimaryAddress.CountryCode = CountryCode;
            customerPrimaryAddress.State = State;
            customerPrimaryAddress.Country = Country;
            customerPrimaryAddress.CompanyName = CompanyName;
            // Like SubCustomerId, a plain long is lifted into the nullable property, so a
            // factory-built address always has a CustomerAddressId value; leaving it null means
            // skipping the factory or setting the property to null afterwards.
            customerPrimaryAddress.CustomerAddressId = CustomerAddressId;
            customerPrimaryAddress.PostalCode = PostalCode;
            customerPrimaryAddress.AddressStatusCode = AddressStatusCode;
            // With no partial hook bodies, the returned object holds exactly the fourteen
            // arguments; any implemented hook may have reacted to each assignment along the way.
            return customerPrimaryAddress;
        }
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
                // String inequality compares content, not reference, so assigning an equal string
                // is a no-op: no notifications fire and a tracked entity isn't marked modified.
                // Null compared with null also counts as equal.
                if (_InternalKey != value)
                {
                    // The key property has no partial Changing or Changed hooks, unlike the other
                    // properties, so only the inherited notification pair runs around the
                    // assignment.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw on null, matching IsNullable=false
                    // on the mapping attribute; an empty string passes, since only null is
                    // rejected.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the key, read by the getter and written by the setter; writing it
        /// directly would bypass the change notifications the context relies on.
        /// </summary>
        private global::System.String _InternalKey;
        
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
                // Guard first, so the hooks and notifications below run only for a real change;
                // setting NavigationKey to its current value leaves the entity untouched.
                if (_NavigationKey != value)
                {
                    // Runs before the change is reported, while _NavigationKey still holds the old
                    // value and the argument holds the new one. If no part of the partial class
                    // gives it a body, the call is removed along with its argument.
                    OnNavigationKeyChanging(value);
                    // Reporting before the write lets the change tracker record the original
                    // value; reporting only after the assignment would leave it nothing but the
                    // new value.
                    ReportPropertyChanging("NavigationKey");
                    // The true flag allows null, matching IsNullable=true, so clearing
                    // NavigationKey to null is accepted.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    // Runs last, after ReportPropertyChanged has raised PropertyChanged, so a body
                    // here sees the stored new value.
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        /// <summary>
        /// Partial method declarations that another part of the class may implement to validate or
        /// react to NavigationKey changes; without bodies they cost nothing.
        /// </summary>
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
                // Same equality gate as the other string properties: setting "A1" when "A1" is
                // stored does nothing, while "a1" counts as a change because string equality is
                // ordinal and case-sensitive.
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    // Null is allowed, so the entity can hold no MasterCustomerId at all; readers
                    // must expect null.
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
                // Lifted comparison on Nullable<int>: null != 5 is true and null != null is false,
                // so switching between null and a number raises notifications, while assigning the
                // same number twice does not.
                if (_SubCustomerId != value)
                {
                    // The hook receives the nullable value, so a body must handle null even though
                    // the factory only ever passes a number.
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // The Nullable<int> overload of SetValidValue takes no nullability flag and
                    // accepts null, unlike the string overload used for the key.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Defaults to null, so an entity created with new rather than the factory starts with no
        /// SubCustomerId.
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
                    // OnLabelNameChanging runs before ReportPropertyChanging, so an exception
                    // thrown from a hook body stops the update before any notification or
                    // assignment happens.
                    OnLabelNameChanging(value);
                    ReportPropertyChanging("LabelName");
                    _LabelName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LabelName");
                    // Fires only after both notifications, so a body here sees LabelName already
                    // updated and listeners already told.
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
                // An unchanged Address1 skips the hooks entirely, so hook bodies can't rely on
                // running for every assignment, only for real changes.
                if (_Address1 != value)
                {
                    OnAddress1Changing(value);
                    ReportPropertyChanging("Address1");
                    // Null is valid for Address1, so code reading it must expect null as well as
                    // text.
                    _Address1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Address1");
                    OnAddress1Changed();
                }
            }
        }
        /// <summary>
        /// Starts null on an entity built with new; the factory always runs the setter, but the
        /// argument itself may be null.
        /// </summary>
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
                // Guard on City; two strings that differ only in trailing spaces count as
                // different values and trigger a full update.
                if (_City != value)
                {
                    OnCityChanging(value);
                    ReportPropertyChanging("City");
                    // Nullable string path, so City may be cleared to null without an exception.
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
                // CountryCode and Country are stored independently; nothing in this class keeps
                // the two consistent, so updating one leaves the other as it was.
                if (_CountryCode != value)
                {
                    OnCountryCodeChanging(value);
                    ReportPropertyChanging("CountryCode");
                    // Accepts null like the other optional strings; no length or format check runs
                    // here.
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
                // The State guard works like the others: an identical value produces no Changing
                // or Changed events.
                if (_State != value)
                {
                    OnStateChanging(value);
                    ReportPropertyChanging("State");
                    // State stays nullable, so an address without a state is representable.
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
                // Country changes go through the same five steps: hook, report changing, store,
                // report changed, hook.
                if (_Country != value)
                {
                    OnCountryChanging(value);
                    ReportPropertyChanging("Country");
                    // No validation beyond the null check, and null itself is allowed here.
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
                // CompanyName compares by content; replacing it with an equal string built
                // elsewhere is still a no-op.
                if (_CompanyName != value)
                {
                    OnCompanyNameChanging(value);
                    ReportPropertyChanging("CompanyName");
                    // Null is accepted, so an address need not carry a company name.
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
                // Lifted comparison on Nullable<long>: stored 42 with new 42L skips the update,
                // while stored null with new 0 does not, because null and zero are distinct.
                if (_CustomerAddressId != value)
                {
                    OnCustomerAddressIdChanging(value);
                    ReportPropertyChanging("CustomerAddressId");
                    // Nullable<long> overload of SetValidValue; null passes through.
                    _CustomerAddressId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerAddressId");
                    OnCustomerAddressIdChanged();
                }
            }
        }
        /// <summary>
        /// Defaults to null on an entity built with new; the factory always gives it a number.
        /// </summary>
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
                // Held as a string, so leading zeros survive; "02134" and "2134" compare unequal
                // and both can be stored.
                if (_PostalCode != value)
                {
                    OnPostalCodeChanging(value);
                    ReportPropertyChanging("PostalCode");
                    // Null is allowed, matching IsNullable=true on the mapping attribute.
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
                // AddressStatusCode is plain text to this class; apart from the null-allowing
                // SetValidValue no check runs, so any string is stored.
                if (_AddressStatusCode != value)
                {
                    OnAddressStatusCodeChanging(value);
                    ReportPropertyChanging("AddressStatusCode");
                    // Stored only after ReportPropertyChanging, so the tracker still sees the
                    // previous status code as the original.
                    _AddressStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddressStatusCode");
                    OnAddressStatusCodeChanged();
                }
            }
        }
        /// <summary>
        /// Null by default; the factory sets it from its last argument.
        /// </summary>
        private global::System.String _AddressStatusCode;
        partial void OnAddressStatusCodeChanging(global::System.String value);
        partial void OnAddressStatusCodeChanged();

        #endregion

    
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CustomerPrimaryAddressesOutputAddressesToCustomerPrimaryAddress", "CustomerPrimaryAddressesOutput")]
        public CustomerPrimaryAddressesOutput Addresses
        {
            // Reads the single related output through the RelationshipManager by relationship name
            // and target role; Value is null while this address has no parent set or loaded.
            // XmlIgnore keeps XmlSerializer from following this back link, since the parent
            // already nests its addresses.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CustomerPrimaryAddressesOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerPrimaryAddressesOutputAddressesToCustomerPrimaryAddress", "CustomerPrimaryAddressesOutput").Value;
            }
            // Assigning Value links this address to the given output, and relationship fix-up adds
            // it to that output's Addresses collection; assigning null removes the link from both
            // ends.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CustomerPrimaryAddressesOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerPrimaryAddressesOutputAddressesToCustomerPrimaryAddress", "CustomerPrimaryAddressesOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<CustomerPrimaryAddressesOutput> AddressesReference
        {
            // Exposes the EntityReference itself, so callers can call Load, check IsLoaded or read
            // the related key; BrowsableAttribute(false) hides it from property grids.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CustomerPrimaryAddressesOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerPrimaryAddressesOutputAddressesToCustomerPrimaryAddress", "CustomerPrimaryAddressesOutput");
            }
            set
            {
                // A null assignment is ignored rather than clearing the link; only a non-null
                // reference is passed to InitializeRelatedReference, which wires it into this
                // entity's RelationshipManager, as needed when a serializer sets this DataMember
                // member.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CustomerPrimaryAddressesOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerPrimaryAddressesOutputAddressesToCustomerPrimaryAddress", "CustomerPrimaryAddressesOutput", value);
                }
            }
        }

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CustomerPrimaryAddressesInput")]
    public partial class CustomerPrimaryAddressesInput : BusinessEntity
    {
        /// <summary>
        /// Create a new CustomerPrimaryAddressesInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="City">Initial value of the City property.</param>
        /// <param name="State">Initial value of the State property.</param>
        /// <param name="Country">Initial value of the Country property.</param>
        /// <param name="CompanyName">Initial value of the CompanyName property.</param>
        /// <param name="RecordType">Initial value of the RecordType property.</param>
        /// <param name="ActiveOnly">Initial value of the ActiveOnly property.</param>
        /// <param name="IncludeBadAddresses">Initial value of the IncludeBadAddresses property.</param>
        public static CustomerPrimaryAddressesInput CreateCustomerPrimaryAddressesInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String City, global::System.String State, global::System.String Country, global::System.String CompanyName, global::System.String RecordType, global::System.Boolean ActiveOnly, global::System.Boolean IncludeBadAddresses)
        {
            // Runs each setter, so a null InternalKey throws as in the other factories; the two
            // bool arguments widen to the nullable flags, so a factory-built input has ActiveOnly
            // and IncludeBadAddresses set to true or false, never null.
            CustomerPrimaryAddressesInput customerPrimaryAddressesInput = new CustomerPrimaryAddressesInput();
            customerPrimaryAddressesInput.InternalKey = InternalKey;
            customerPrimaryAddressesInput.NavigationKey = NavigationKey;
            customerPrimaryAddressesInput.City = City;
            customerPrimaryAddressesInput.State = State;
            customerPrimaryAddressesInput.Country = Country;
            customerPrimaryAddressesInput.CompanyName = CompanyName;
            customerPrimaryAddressesInput.RecordType = RecordType;
            customerPrimaryAddressesInput.ActiveOnly = ActiveOnly;
            // Last assignment; if the hooks have no bodies, the object returned holds the nine
            // arguments unchanged.
            customerPrimaryAddressesInput.IncludeBadAddresses = IncludeBadAddresses;
            return customerPrimaryAddressesInput;
        }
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
                // Same content-based gate as the other key properties; assigning the current key
                // is silently skipped.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Null throws here, so the input entity always has a non-null key once set
                    // through this property.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Null until set; an input built with new and never given a key still fails the
        /// IsNullable=false rule when saved.
        /// </summary>
        private global::System.String _InternalKey;
        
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
                    // Hook sees the incoming NavigationKey before any notification goes out.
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
                // This City is a separate property from CustomerPrimaryAddress.City; the two
                // classes share names but no code or storage.
                if (_City != value)
                {
                    OnCityChanging(value);
                    ReportPropertyChanging("City");
                    // Null is accepted, so City may be left empty on the input.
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
                // State here follows the same nullable-string rules as the address entity's State.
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
                    // Changing hook for Country on the input; a body may inspect the value before
                    // it is stored.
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
                    // CompanyName hook pair runs only on real changes, as with every other non-key
                    // property.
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
                // RecordType is free text here; no list of allowed values is checked by this
                // class.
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
                // Three states are possible, true, false and null; moving from false to null
                // counts as a change and raises notifications, while false to false does not.
                if (_ActiveOnly != value)
                {
                    // The hook receives Nullable<bool>, so a body must treat null as a distinct
                    // third case.
                    OnActiveOnlyChanging(value);
                    ReportPropertyChanging("ActiveOnly");
                    // Nullable<bool> overload of SetValidValue; null passes.
                    _ActiveOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActiveOnly");
                    OnActiveOnlyChanged();
                }
            }
        }
        /// <summary>
        /// Null by default when built with new; only the factory guarantees a true or false value.
        /// </summary>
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
                // Same three-state rule as ActiveOnly: null, true and false are all distinct.
                if (_IncludeBadAddresses != value)
                {
                    OnIncludeBadAddressesChanging(value);
                    ReportPropertyChanging("IncludeBadAddresses");
                    // Stored after ReportPropertyChanging, keeping the old flag available to the
                    // tracker.
                    _IncludeBadAddresses = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IncludeBadAddresses");
                    OnIncludeBadAddressesChanged();
                }
            }
        }
        /// <summary>
        /// Null until set, unless the factory assigned it.
        /// </summary>
        private Nullable<global::System.Boolean> _IncludeBadAddresses;
        partial void OnIncludeBadAddressesChanging(Nullable<global::System.Boolean> value);
        partial void OnIncludeBadAddressesChanged();

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CustomerPrimaryAddressesOutput")]
    public partial class CustomerPrimaryAddressesOutput : BusinessEntity
    {
        /// <summary>
        /// Create a new CustomerPrimaryAddressesOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static CustomerPrimaryAddressesOutput CreateCustomerPrimaryAddressesOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            // Sets only the three scalar properties; the Addresses collection starts empty and is
            // filled through the RelationshipManager, not by this factory.
            CustomerPrimaryAddressesOutput customerPrimaryAddressesOutput = new CustomerPrimaryAddressesOutput();
            customerPrimaryAddressesOutput.InternalKey = InternalKey;
            customerPrimaryAddressesOutput.NavigationKey = NavigationKey;
            // The bool argument lifts to Nullable<bool>, so a factory-built output always has
            // operationResult true or false.
            customerPrimaryAddressesOutput.operationResult = operationResult;
            return customerPrimaryAddressesOutput;
        }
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
                // Equality gate for the output key; an equal string skips the notifications.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Null throws, as with the other two key properties.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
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
                // Gate for NavigationKey on the output, identical in behaviour to the other two
                // classes.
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
                // Lifted comparison on Nullable<bool>: true to null is a change, true to true is
                // not.
                if (_operationResult != value)
                {
                    // Hook names follow the lower-case property name, hence
                    // OnoperationResultChanging; a body must match that spelling to be called.
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // Nullable<bool> overload, so null is stored without error.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Null by default on an output built with new.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

    
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("Addresses")]
        [XmlArrayItem("CustomerPrimaryAddress", Type=typeof(CustomerPrimaryAddress))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CustomerPrimaryAddressesOutputAddressesToCustomerPrimaryAddress", "CustomerPrimaryAddress")]
        public EntityCollection<CustomerPrimaryAddress> Addresses
        {
            // Returns the live collection of related addresses; adding an address here sets that
            // address's Addresses reference to this output, because both ends use the one
            // relationship name. XmlArray and XmlArrayItem make XmlSerializer write an Addresses
            // element with CustomerPrimaryAddress items, while the child's XmlIgnore keeps the
            // back link out, so no cycle is written.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CustomerPrimaryAddress>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerPrimaryAddressesOutputAddressesToCustomerPrimaryAddress", "CustomerPrimaryAddress");
            }
            set
            {
                // Null is ignored; a non-null collection is passed to InitializeRelatedCollection,
                // which attaches it to this entity's RelationshipManager as the related end.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CustomerPrimaryAddress>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerPrimaryAddressesOutputAddressesToCustomerPrimaryAddress", "CustomerPrimaryAddress", value);
                }
            }
        }

        #endregion

    }
}

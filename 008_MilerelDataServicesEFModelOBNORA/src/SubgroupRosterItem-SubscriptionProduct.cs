/*
 * Defines three Entity Framework entity classes, each a serializable data contract derived from
 * BusinessEntity. Their scalar properties are backed by private fields and share one setter
 * pattern: do nothing when the new value equals the stored one; otherwise call a partial Changing
 * hook, report the change, store the value through StructuralObject.SetValidValue, report
 * completion, then call a partial Changed hook. The static factory methods fill a new entity
 * through those same setters, so the checks and notifications apply there too. SubgroupRosterItem
 * also reaches one related SubgroupRoster through the entity's relationship manager, using a
 * single relationship name and role that both of its navigation properties share. Key properties
 * reject null and all other properties accept it.
 */
using System;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="SubgroupRosterItem")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class SubgroupRosterItem : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new SubgroupRosterItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="CustomerSegmentId">Initial value of the CustomerSegmentId property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="City">Initial value of the City property.</param>
        /// <param name="CountryCode">Initial value of the CountryCode property.</param>
        /// <param name="CountryDescription">Initial value of the CountryDescription property.</param>
        /// <param name="SubgroupMasterCustomerId">Initial value of the SubgroupMasterCustomerId property.</param>
        /// <param name="SubgroupSubCustomerId">Initial value of the SubgroupSubCustomerId property.</param>
        /// <param name="FirstName">Initial value of the FirstName property.</param>
        /// <param name="FormattedAddress">Initial value of the FormattedAddress property.</param>
        /// <param name="LastName">Initial value of the LastName property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="Name">Initial value of the Name property.</param>
        /// <param name="PostalCode">Initial value of the PostalCode property.</param>
        /// <param name="PrimaryEmailAddress">Initial value of the PrimaryEmailAddress property.</param>
        /// <param name="Membership">Initial value of the Membership property.</param>
        /// <param name="PrimaryPhone">Initial value of the PrimaryPhone property.</param>
        /// <param name="InitialBeginDate">Initial value of the InitialBeginDate property.</param>
        /// <param name="State">Initial value of the State property.</param>
        /// <param name="BeginDate">Initial value of the BeginDate property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="SegmentLinkId1">Initial value of the SegmentLinkId1 property.</param>
        /// <param name="SegmentLinkId2">Initial value of the SegmentLinkId2 property.</param>
        /// <param name="EndDate">Initial value of the EndDate property.</param>
        public static SubgroupRosterItem CreateSubgroupRosterItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 CustomerSegmentId, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String City, global::System.String CountryCode, global::System.String CountryDescription, global::System.String SubgroupMasterCustomerId, global::System.Int32 SubgroupSubCustomerId, global::System.String FirstName, global::System.String FormattedAddress, global::System.String LastName, global::System.String MasterCustomerId, global::System.String Name, global::System.String PostalCode, global::System.String PrimaryEmailAddress, global::System.String Membership, global::System.String PrimaryPhone, global::System.DateTime InitialBeginDate, global::System.String State, global::System.DateTime BeginDate, global::System.Int32 SubCustomerId, global::System.String SegmentLinkId1, global::System.String SegmentLinkId2, global::System.DateTime EndDate)
        {
            // Every value below is assigned through its public property rather than its backing
            // field, so each assignment runs that property's equality check, its partial hooks,
            // its change reports and its SetValidValue check.
            SubgroupRosterItem subgroupRosterItem = new SubgroupRosterItem();
            // InternalKey is the only key of this entity and its setter validates with isNullable
            // set to false. That null check runs only when the passed value differs from the value
            // already stored.
            subgroupRosterItem.InternalKey = InternalKey;
            subgroupRosterItem.NavigationKey = NavigationKey;
            // The parameter is a plain long but the property is long?, so the value converts
            // implicitly. Because of this, the factory stores a number here in every case; to
            // leave CustomerSegmentId null, assign null to the property after creation.
            subgroupRosterItem.CustomerSegmentId = CustomerSegmentId;
            subgroupRosterItem.OrganizationId = OrganizationId;
            subgroupRosterItem.OrganizationUnitId = OrganizationUnitId;
            subgroupRosterItem.City = City;
            subgroupRosterItem.CountryCode = CountryCode;
            subgroupRosterItem.CountryDescription = CountryDescription;
            subgroupRosterItem.SubgroupMasterCustomerId = SubgroupMasterCustomerId;
            // The int parameter widens to the int? property in the same way, so a factory-built
            // item has a non-null SubgroupSubCustomerId. For example, passing 0 stores 0, not
            // null.
            subgroupRosterItem.SubgroupSubCustomerId = SubgroupSubCustomerId;
            subgroupRosterItem.FirstName = FirstName;
            subgroupRosterItem.FormattedAddress = FormattedAddress;
            subgroupRosterItem.LastName = LastName;
            subgroupRosterItem.MasterCustomerId = MasterCustomerId;
            subgroupRosterItem.Name = Name;
            subgroupRosterItem.PostalCode = PostalCode;
            subgroupRosterItem.PrimaryEmailAddress = PrimaryEmailAddress;
            subgroupRosterItem.Membership = Membership;
            subgroupRosterItem.PrimaryPhone = PrimaryPhone;
            // DateTime converts to DateTime?, so passing default(DateTime) stores
            // DateTime.MinValue rather than leaving InitialBeginDate empty. The same conversion
            // applies to BeginDate and EndDate below.
            subgroupRosterItem.InitialBeginDate = InitialBeginDate;
            subgroupRosterItem.State = State;
            subgroupRosterItem.BeginDate = BeginDate;
            // SubCustomerId is also a non-nullable int parameter feeding an int? property. Like
            // SubgroupSubCustomerId, it therefore comes out of the factory with a value.
            subgroupRosterItem.SubCustomerId = SubCustomerId;
            subgroupRosterItem.SegmentLinkId1 = SegmentLinkId1;
            subgroupRosterItem.SegmentLinkId2 = SegmentLinkId2;
            // EndDate is assigned last. No check in this method relates it to BeginDate or
            // InitialBeginDate, so an EndDate earlier than BeginDate is stored as given.
            subgroupRosterItem.EndDate = EndDate;
            // The returned object is not attached to any object context, and its Items
            // relationship is not set by this method.
            return subgroupRosterItem;
        }
        #endregion
        #region Simple Properties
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
                // String != compares by value and is case-sensitive. Assigning "A" over "A" does
                // nothing at all, not even the hooks, while assigning "" over null, or null over
                // "", counts as a change.
                if (_InternalKey != value)
                {
                    // The Changing hook runs before any report or store, and it receives the
                    // proposed value before validation. If an implementation of the hook throws,
                    // the field keeps its old value and no change is reported.
                    OnInternalKeyChanging(value);
                    // The name passed here is a literal that must match the property name exactly.
                    // Renaming the property without updating this string and the one in
                    // ReportPropertyChanged would report the change under a name that no longer
                    // exists.
                    ReportPropertyChanging("InternalKey");
                    // Passing false to SetValidValue makes it throw a ConstraintException for a
                    // null string, because this key is declared non-nullable. A non-null string is
                    // returned and stored as given.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // The completion report comes only after the field holds the new key. Anything
                    // reacting to it therefore reads the updated InternalKey.
                    ReportPropertyChanged("InternalKey");
                    // The Changed hook takes no argument. An implementation must read the property
                    // or field to see the value just stored.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key. It is written only by the setter above, which keeps
        /// the stored key validated.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// These partial methods are declared without a body here. If no other part of the class
        /// implements them, calls to them have no effect, and the setter only reports and stores
        /// the value.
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
            get
            {
                return _NavigationKey;
            }
            set
            {
                // NavigationKey is an ordinary nullable column, not a key. A change from "x" to
                // null fires the whole Changing, report, store and Changed sequence.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets SetValidValue accept null and return it unchanged. This is
                    // the only difference from the InternalKey setter.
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
        public Nullable<global::System.Int64> CustomerSegmentId
        {
            get
            {
                return _CustomerSegmentId;
            }
            set
            {
                // The lifted != on long? treats null and null as equal, so no notification fires.
                // Null against 0 is unequal, so assigning 0 over null fires the whole sequence.
                if (_CustomerSegmentId != value)
                {
                    OnCustomerSegmentIdChanging(value);
                    ReportPropertyChanging("CustomerSegmentId");
                    // This SetValidValue overload takes a nullable value type and has no
                    // isNullable flag, so it performs no null check and stores the value as
                    // passed.
                    _CustomerSegmentId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerSegmentId");
                    OnCustomerSegmentIdChanged();
                }
            }
        }
        /// <summary>
        /// Null here means no CustomerSegmentId has been assigned. The factory never produces that
        /// state; only a direct assignment of null does.
        /// </summary>
        private Nullable<global::System.Int64> _CustomerSegmentId;
        partial void OnCustomerSegmentIdChanging(Nullable<global::System.Int64> value);
        partial void OnCustomerSegmentIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                if (_OrganizationId != value)
                {
                    OnOrganizationIdChanging(value);
                    ReportPropertyChanging("OrganizationId");
                    // Non-key and nullable in this entity. In TestNew1 a property of the same name
                    // is part of the key and rejects null, so values that pass here do not all
                    // pass there.
                    _OrganizationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationId");
                    OnOrganizationIdChanged();
                }
            }
        }
        private global::System.String _OrganizationId;
        partial void OnOrganizationIdChanging(global::System.String value);
        partial void OnOrganizationIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrganizationUnitId
        {
            get
            {
                return _OrganizationUnitId;
            }
            set
            {
                // Same value-equality guard as the other string properties: re-assigning an
                // identical OrganizationUnitId raises no hooks or reports.
                if (_OrganizationUnitId != value)
                {
                    OnOrganizationUnitIdChanging(value);
                    ReportPropertyChanging("OrganizationUnitId");
                    _OrganizationUnitId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationUnitId");
                    OnOrganizationUnitIdChanged();
                }
            }
        }
        private global::System.String _OrganizationUnitId;
        partial void OnOrganizationUnitIdChanging(global::System.String value);
        partial void OnOrganizationUnitIdChanged();
    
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
                // The comparison is ordinal and case-sensitive, so changing "paris" to "Paris"
                // counts as a change and is reported even though the text differs only in case.
                if (_City != value)
                {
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
        public global::System.String CountryCode
        {
            get
            {
                return _CountryCode;
            }
            set
            {
                // A trailing space counts: "US" and "US " are different strings, so such an
                // assignment is reported and stored with the space, because SetValidValue does not
                // trim.
                if (_CountryCode != value)
                {
                    OnCountryCodeChanging(value);
                    ReportPropertyChanging("CountryCode");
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
        public global::System.String CountryDescription
        {
            get
            {
                return _CountryDescription;
            }
            set
            {
                // CountryDescription is stored independently of CountryCode. No code in this class
                // keeps the two consistent when one of them changes.
                if (_CountryDescription != value)
                {
                    OnCountryDescriptionChanging(value);
                    ReportPropertyChanging("CountryDescription");
                    _CountryDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CountryDescription");
                    OnCountryDescriptionChanged();
                }
            }
        }
        private global::System.String _CountryDescription;
        partial void OnCountryDescriptionChanging(global::System.String value);
        partial void OnCountryDescriptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SubgroupMasterCustomerId
        {
            get
            {
                return _SubgroupMasterCustomerId;
            }
            set
            {
                // SubgroupMasterCustomerId is a string while SubgroupSubCustomerId below is an
                // int?. Their comparison rules differ: string value equality here, lifted integer
                // equality there.
                if (_SubgroupMasterCustomerId != value)
                {
                    OnSubgroupMasterCustomerIdChanging(value);
                    ReportPropertyChanging("SubgroupMasterCustomerId");
                    _SubgroupMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubgroupMasterCustomerId");
                    OnSubgroupMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _SubgroupMasterCustomerId;
        partial void OnSubgroupMasterCustomerIdChanging(global::System.String value);
        partial void OnSubgroupMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> SubgroupSubCustomerId
        {
            get
            {
                return _SubgroupSubCustomerId;
            }
            set
            {
                // For int?, 5 over 5 is no change. Null over 0 and 0 over null are both changes,
                // so the hooks and reports fire for them.
                if (_SubgroupSubCustomerId != value)
                {
                    OnSubgroupSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubgroupSubCustomerId");
                    // As with the other nullable value types, SetValidValue here performs no null
                    // check, so null is stored when it is assigned.
                    _SubgroupSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubgroupSubCustomerId");
                    OnSubgroupSubCustomerIdChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SubgroupSubCustomerId;
        partial void OnSubgroupSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnSubgroupSubCustomerIdChanged();
    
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
                // Same string pattern: the field is untouched and no events occur unless the new
                // FirstName differs, by ordinal comparison, from the stored one.
                if (_FirstName != value)
                {
                    OnFirstNameChanging(value);
                    ReportPropertyChanging("FirstName");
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
        public global::System.String FormattedAddress
        {
            get
            {
                return _FormattedAddress;
            }
            set
            {
                // FormattedAddress is stored as one string. Nothing in this setter rebuilds it
                // from City, State or PostalCode, and nothing updates those properties when it
                // changes.
                if (_FormattedAddress != value)
                {
                    OnFormattedAddressChanging(value);
                    ReportPropertyChanging("FormattedAddress");
                    _FormattedAddress = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FormattedAddress");
                    OnFormattedAddressChanged();
                }
            }
        }
        private global::System.String _FormattedAddress;
        partial void OnFormattedAddressChanging(global::System.String value);
        partial void OnFormattedAddressChanged();
    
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
                // LastName and FirstName are set separately, and Name below is its own column.
                // Changing either name part does not update Name.
                if (_LastName != value)
                {
                    OnLastNameChanging(value);
                    ReportPropertyChanging("LastName");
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
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // MasterCustomerId and SubCustomerId are separate properties with their own hooks.
                // Setting one raises no notification for the other.
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Name
        {
            get
            {
                return _Name;
            }
            set
            {
                // Name follows the nullable string pattern. Assigning null over a stored name is
                // reported as a change and stores null.
                if (_Name != value)
                {
                    OnNameChanging(value);
                    ReportPropertyChanging("Name");
                    _Name = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                    OnNameChanged();
                }
            }
        }
        private global::System.String _Name;
        partial void OnNameChanging(global::System.String value);
        partial void OnNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PostalCode
        {
            get
            {
                return _PostalCode;
            }
            set
            {
                // PostalCode is kept as a string, so leading zeros such as "01234" are preserved
                // exactly as passed, and "1234" compares as a different value.
                if (_PostalCode != value)
                {
                    OnPostalCodeChanging(value);
                    ReportPropertyChanging("PostalCode");
                    _PostalCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PrimaryEmailAddress
        {
            get
            {
                return _PrimaryEmailAddress;
            }
            set
            {
                // The address string is stored as given. The setter performs no format check, so
                // any non-null or null string passes SetValidValue with true.
                if (_PrimaryEmailAddress != value)
                {
                    OnPrimaryEmailAddressChanging(value);
                    ReportPropertyChanging("PrimaryEmailAddress");
                    _PrimaryEmailAddress = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrimaryEmailAddress");
                    OnPrimaryEmailAddressChanged();
                }
            }
        }
        private global::System.String _PrimaryEmailAddress;
        partial void OnPrimaryEmailAddressChanging(global::System.String value);
        partial void OnPrimaryEmailAddressChanged();
    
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
                // Membership is a free string here. Only inequality with the stored value decides
                // whether the hooks and reports run.
                if (_Membership != value)
                {
                    OnMembershipChanging(value);
                    ReportPropertyChanging("Membership");
                    _Membership = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Membership");
                    OnMembershipChanged();
                }
            }
        }
        private global::System.String _Membership;
        partial void OnMembershipChanging(global::System.String value);
        partial void OnMembershipChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PrimaryPhone
        {
            get
            {
                return _PrimaryPhone;
            }
            set
            {
                // PrimaryPhone is compared and stored as raw text. For example, "555 0100" and
                // "5550100" are different values and both are accepted.
                if (_PrimaryPhone != value)
                {
                    OnPrimaryPhoneChanging(value);
                    ReportPropertyChanging("PrimaryPhone");
                    _PrimaryPhone = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrimaryPhone");
                    OnPrimaryPhoneChanged();
                }
            }
        }
        private global::System.String _PrimaryPhone;
        partial void OnPrimaryPhoneChanging(global::System.String value);
        partial void OnPrimaryPhoneChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> InitialBeginDate
        {
            get
            {
                return _InitialBeginDate;
            }
            set
            {
                // DateTime equality compares ticks only and ignores Kind. Assigning a Utc value
                // with the same ticks as a stored Local value is therefore treated as no change,
                // and the stored value keeps its original Kind.
                if (_InitialBeginDate != value)
                {
                    OnInitialBeginDateChanging(value);
                    ReportPropertyChanging("InitialBeginDate");
                    // This is the nullable value-type overload of SetValidValue, so null is
                    // accepted and stored when InitialBeginDate is cleared.
                    _InitialBeginDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("InitialBeginDate");
                    OnInitialBeginDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _InitialBeginDate;
        partial void OnInitialBeginDateChanging(Nullable<global::System.DateTime> value);
        partial void OnInitialBeginDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String State
        {
            get
            {
                return _State;
            }
            set
            {
                // State is a nullable string property like the others; it is not tied to
                // CountryCode by any code here.
                if (_State != value)
                {
                    OnStateChanging(value);
                    ReportPropertyChanging("State");
                    _State = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
                // BeginDate uses the same tick-based comparison. Null over null is no change,
                // while null over a date, or a date over null, fires the full sequence.
                if (_BeginDate != value)
                {
                    OnBeginDateChanging(value);
                    ReportPropertyChanging("BeginDate");
                    _BeginDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Lifted int? comparison: an equal number leaves the property alone; any move to
                // or from null is reported.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentLinkId1
        {
            get
            {
                return _SegmentLinkId1;
            }
            set
            {
                // SegmentLinkId1 and SegmentLinkId2 are independent strings, each with its own
                // hooks and reports. No code here compares them or requires both to be set.
                if (_SegmentLinkId1 != value)
                {
                    OnSegmentLinkId1Changing(value);
                    ReportPropertyChanging("SegmentLinkId1");
                    _SegmentLinkId1 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentLinkId1");
                    OnSegmentLinkId1Changed();
                }
            }
        }
        private global::System.String _SegmentLinkId1;
        partial void OnSegmentLinkId1Changing(global::System.String value);
        partial void OnSegmentLinkId1Changed();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SegmentLinkId2
        {
            get
            {
                return _SegmentLinkId2;
            }
            set
            {
                if (_SegmentLinkId2 != value)
                {
                    OnSegmentLinkId2Changing(value);
                    ReportPropertyChanging("SegmentLinkId2");
                    // Nullable string stored via SetValidValue with true, so clearing
                    // SegmentLinkId2 to null is allowed and reported.
                    _SegmentLinkId2 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentLinkId2");
                    OnSegmentLinkId2Changed();
                }
            }
        }
        private global::System.String _SegmentLinkId2;
        partial void OnSegmentLinkId2Changing(global::System.String value);
        partial void OnSegmentLinkId2Changed();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                // EndDate uses the same DateTime? rules: comparison by ticks with Kind ignored,
                // and null allowed. No check here compares it with BeginDate.
                if (_EndDate != value)
                {
                    OnEndDateChanging(value);
                    ReportPropertyChanging("EndDate");
                    _EndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                    OnEndDateChanged();
                }
            }
        }
        /// <summary>
        /// Null means no end date is stored. A factory-built item never starts in that state,
        /// because the factory passes a plain DateTime.
        /// </summary>
        private Nullable<global::System.DateTime> _EndDate;
        partial void OnEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnEndDateChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "SubgroupRosterItemsToSubgroupRosterI" +
            "tem", "SubgroupRoster")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.SubgroupRoster Items
        {
            // The getter asks the relationship manager for the reference each time rather than
            // caching it. Value is null when the reference holds no SubgroupRoster, for example
            // before one has been loaded or assigned.
            get
            {
                // The two string pieces are joined into one namespace-qualified name ending in
                // SubgroupRosterItemsToSubgroupRosterItem. This name and the role name
                // "SubgroupRoster" must match the relationship attribute above and the identical
                // lookups in the setter and in ItemsReference.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.SubgroupRoster>("Milerel.DataServices.EF.Model.OBNORA.DataModel.SubgroupRosterItemsToSubgroupRosterI" +
                        "tem", "SubgroupRoster").Value;
            }
            // Assigning a SubgroupRoster sets the related end through the reference, and assigning
            // null clears that link. None of the scalar properties, such as NavigationKey, are
            // touched by this setter.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.SubgroupRoster>("Milerel.DataServices.EF.Model.OBNORA.DataModel.SubgroupRosterItemsToSubgroupRosterI" +
                        "tem", "SubgroupRoster").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.SubgroupRoster> ItemsReference
        {
            // Returns the EntityReference object itself rather than its Value. Callers use it to
            // work with the relationship directly, for example to call Load or read the related
            // EntityKey.
            get
            {
                // This uses the same relationship name and role as Items, so Items and
                // ItemsReference.Value read and write the same related SubgroupRoster.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.SubgroupRoster>("Milerel.DataServices.EF.Model.OBNORA.DataModel.SubgroupRosterItemsToSubgroupRosterI" +
                        "tem", "SubgroupRoster");
            }
            set
            {
                // A null assignment is ignored, and the existing reference stays in place. A
                // non-null reference object is passed to InitializeRelatedReference, which
                // attaches that object as this entity's reference for the relationship.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.SubgroupRoster>("Milerel.DataServices.EF.Model.OBNORA.DataModel.SubgroupRosterItemsToSubgroupRosterI" +
                            "tem", "SubgroupRoster", value);
                }
            }
        }

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="SubscriptionProduct")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class SubscriptionProduct : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new SubscriptionProduct object.
        /// </summary>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="CompanySizeFlag">Initial value of the CompanySizeFlag property.</param>
        /// <param name="IndustryFlag">Initial value of the IndustryFlag property.</param>
        /// <param name="JobTitleFlag">Initial value of the JobTitleFlag property.</param>
        /// <param name="JobFunctionFlag">Initial value of the JobFunctionFlag property.</param>
        /// <param name="SicCodeFlag">Initial value of the SicCodeFlag property.</param>
        /// <param name="AuditAgencyCode">Initial value of the AuditAgencyCode property.</param>
        public static SubscriptionProduct CreateSubscriptionProduct(global::System.Int64 ProductId, global::System.Boolean CompanySizeFlag, global::System.Boolean IndustryFlag, global::System.Boolean JobTitleFlag, global::System.Boolean JobFunctionFlag, global::System.Boolean SicCodeFlag, global::System.String AuditAgencyCode)
        {
            // Builds a SubscriptionProduct from a key and six more values, each assigned through
            // its property setter so the equality checks, hooks and reports run.
            SubscriptionProduct subscriptionProduct = new SubscriptionProduct();
            // ProductId is a non-nullable long key, so no null can reach it. If the stored value
            // already equals the passed number, the setter skips its hooks and reports.
            subscriptionProduct.ProductId = ProductId;
            // Each flag parameter is a plain bool feeding a bool? property, so a factory-built
            // product has every flag set to true or false and none left null.
            subscriptionProduct.CompanySizeFlag = CompanySizeFlag;
            subscriptionProduct.IndustryFlag = IndustryFlag;
            subscriptionProduct.JobTitleFlag = JobTitleFlag;
            subscriptionProduct.JobFunctionFlag = JobFunctionFlag;
            subscriptionProduct.SicCodeFlag = SicCodeFlag;
            // AuditAgencyCode is the only string passed here, and its setter accepts null, so null
            // stays null on the returned product.
            subscriptionProduct.AuditAgencyCode = AuditAgencyCode;
            return subscriptionProduct;
        }
        #endregion
        #region Simple Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int64 ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // Long comparison. For example, when the stored ProductId is already 0, assigning
                // 0 fires nothing; assigning 42 fires both hooks and both reports.
                if (_ProductId != value)
                {
                    OnProductIdChanging(value);
                    ReportPropertyChanging("ProductId");
                    // The value-type overload of SetValidValue has no null check and just returns
                    // the number, so any long value, including 0 and negatives, is stored.
                    _ProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                    OnProductIdChanged();
                }
            }
        }
        private global::System.Int64 _ProductId;
        partial void OnProductIdChanging(global::System.Int64 value);
        partial void OnProductIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> CompanySizeFlag
        {
            get
            {
                return _CompanySizeFlag;
            }
            set
            {
                // bool? holds three states: null, true and false. Null over false and false over
                // null are both changes; true over true is not.
                if (_CompanySizeFlag != value)
                {
                    OnCompanySizeFlagChanging(value);
                    ReportPropertyChanging("CompanySizeFlag");
                    // As with the other flags, null is stored without complaint because this
                    // SetValidValue overload has no isNullable argument.
                    _CompanySizeFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CompanySizeFlag");
                    OnCompanySizeFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _CompanySizeFlag;
        partial void OnCompanySizeFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnCompanySizeFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> IndustryFlag
        {
            get
            {
                return _IndustryFlag;
            }
            set
            {
                // IndustryFlag follows the same three-state comparison. Clearing it to null is
                // reported like any other change.
                if (_IndustryFlag != value)
                {
                    OnIndustryFlagChanging(value);
                    ReportPropertyChanging("IndustryFlag");
                    _IndustryFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IndustryFlag");
                    OnIndustryFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IndustryFlag;
        partial void OnIndustryFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnIndustryFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> JobTitleFlag
        {
            get
            {
                return _JobTitleFlag;
            }
            set
            {
                // JobTitleFlag is independent of the other flags; setting it raises only its own
                // hooks and the report named "JobTitleFlag".
                if (_JobTitleFlag != value)
                {
                    OnJobTitleFlagChanging(value);
                    ReportPropertyChanging("JobTitleFlag");
                    _JobTitleFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("JobTitleFlag");
                    OnJobTitleFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _JobTitleFlag;
        partial void OnJobTitleFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnJobTitleFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> JobFunctionFlag
        {
            get
            {
                return _JobFunctionFlag;
            }
            set
            {
                // JobFunctionFlag uses the same lifted bool? comparison as the other flags.
                if (_JobFunctionFlag != value)
                {
                    OnJobFunctionFlagChanging(value);
                    ReportPropertyChanging("JobFunctionFlag");
                    _JobFunctionFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("JobFunctionFlag");
                    OnJobFunctionFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _JobFunctionFlag;
        partial void OnJobFunctionFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnJobFunctionFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> SicCodeFlag
        {
            get
            {
                return _SicCodeFlag;
            }
            set
            {
                // SicCodeFlag also uses the three-state bool? comparison; only a real change from
                // the stored state triggers the hooks.
                if (_SicCodeFlag != value)
                {
                    OnSicCodeFlagChanging(value);
                    ReportPropertyChanging("SicCodeFlag");
                    _SicCodeFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SicCodeFlag");
                    OnSicCodeFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _SicCodeFlag;
        partial void OnSicCodeFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnSicCodeFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AuditAgencyCode
        {
            get
            {
                return _AuditAgencyCode;
            }
            set
            {
                // Ordinal string comparison; assigning the same AuditAgencyCode again does
                // nothing.
                if (_AuditAgencyCode != value)
                {
                    OnAuditAgencyCodeChanging(value);
                    ReportPropertyChanging("AuditAgencyCode");
                    // Passing true means null is allowed and stored, unlike the non-nullable key
                    // strings of TestNew1 below.
                    _AuditAgencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AuditAgencyCode");
                    OnAuditAgencyCodeChanged();
                }
            }
        }
        private global::System.String _AuditAgencyCode;
        partial void OnAuditAgencyCodeChanging(global::System.String value);
        partial void OnAuditAgencyCodeChanged();

        #endregion


    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="TestNew1")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class TestNew1 : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new TestNew1 object.
        /// </summary>
        /// <param name="CustomerSegmentControlId">Initial value of the CustomerSegmentControlId property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="LabelName">Initial value of the LabelName property.</param>
        public static TestNew1 CreateTestNew1(global::System.Int64 CustomerSegmentControlId, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String LabelName)
        {
            // Builds a TestNew1 from all three parts of its composite key plus LabelName,
            // assigning each through its setter.
            TestNew1 testNew1 = new TestNew1();
            testNew1.CustomerSegmentControlId = CustomerSegmentControlId;
            // OrganizationId is part of this entity's key and its setter validates with isNullable
            // set to false. A null here is rejected only when it differs from the stored value,
            // since the check runs inside the inequality test.
            testNew1.OrganizationId = OrganizationId;
            testNew1.OrganizationUnitId = OrganizationUnitId;
            testNew1.LabelName = LabelName;
            // The returned entity is not attached to any context by this method; only its four
            // properties have been assigned.
            return testNew1;
        }
        #endregion
        #region Simple Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int64 CustomerSegmentControlId
        {
            get
            {
                return _CustomerSegmentControlId;
            }
            set
            {
                // CustomerSegmentControlId is one of three key properties. The entity's identity
                // is the combination of this long with OrganizationId and OrganizationUnitId, so
                // two rows may share this number as long as the other parts differ.
                if (_CustomerSegmentControlId != value)
                {
                    OnCustomerSegmentControlIdChanging(value);
                    ReportPropertyChanging("CustomerSegmentControlId");
                    _CustomerSegmentControlId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerSegmentControlId");
                    OnCustomerSegmentControlIdChanged();
                }
            }
        }
        private global::System.Int64 _CustomerSegmentControlId;
        partial void OnCustomerSegmentControlIdChanging(global::System.Int64 value);
        partial void OnCustomerSegmentControlIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                // String value equality guards this key part, as elsewhere in this class; an
                // identical OrganizationId produces no hooks or reports.
                if (_OrganizationId != value)
                {
                    OnOrganizationIdChanging(value);
                    ReportPropertyChanging("OrganizationId");
                    // Passing false makes SetValidValue throw a ConstraintException on null, which
                    // keeps this key part non-null whenever it is changed.
                    _OrganizationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrganizationId");
                    OnOrganizationIdChanged();
                }
            }
        }
        private global::System.String _OrganizationId;
        partial void OnOrganizationIdChanging(global::System.String value);
        partial void OnOrganizationIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrganizationUnitId
        {
            get
            {
                return _OrganizationUnitId;
            }
            set
            {
                if (_OrganizationUnitId != value)
                {
                    OnOrganizationUnitIdChanging(value);
                    ReportPropertyChanging("OrganizationUnitId");
                    // The same non-null rule applies to the third key part. Both string key parts
                    // must hold a value before the setter will accept them.
                    _OrganizationUnitId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrganizationUnitId");
                    OnOrganizationUnitIdChanged();
                }
            }
        }
        private global::System.String _OrganizationUnitId;
        partial void OnOrganizationUnitIdChanging(global::System.String value);
        partial void OnOrganizationUnitIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String LabelName
        {
            get
            {
                return _LabelName;
            }
            set
            {
                // LabelName is the only non-key property of TestNew1, and it accepts null.
                if (_LabelName != value)
                {
                    OnLabelNameChanging(value);
                    ReportPropertyChanging("LabelName");
                    // With isNullable set to true, SetValidValue returns null or any string
                    // unchanged, so clearing the label is allowed and reported.
                    _LabelName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LabelName");
                    OnLabelNameChanged();
                }
            }
        }
        private global::System.String _LabelName;
        partial void OnLabelNameChanging(global::System.String value);
        partial void OnLabelNameChanged();

        #endregion

    }

    #endregion

    
}

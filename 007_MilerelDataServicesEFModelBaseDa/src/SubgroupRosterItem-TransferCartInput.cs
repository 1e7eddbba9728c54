#pragma warning disable 1591

using System;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="SubgroupRosterItem")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class SubgroupRosterItem : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new SubgroupRosterItem object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="customerSegmentId">Initial value of the CustomerSegmentId property.</param>
        /// <param name="organizationId">Initial value of the OrganizationId property.</param>
        /// <param name="organizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="city">Initial value of the City property.</param>
        /// <param name="countryCode">Initial value of the CountryCode property.</param>
        /// <param name="countryDescription">Initial value of the CountryDescription property.</param>
        /// <param name="subgroupMasterCustomerId">Initial value of the SubgroupMasterCustomerId property.</param>
        /// <param name="subgroupSubCustomerId">Initial value of the SubgroupSubCustomerId property.</param>
        /// <param name="firstName">Initial value of the FirstName property.</param>
        /// <param name="formattedAddress">Initial value of the FormattedAddress property.</param>
        /// <param name="lastName">Initial value of the LastName property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="name">Initial value of the Name property.</param>
        /// <param name="postalCode">Initial value of the PostalCode property.</param>
        /// <param name="primaryEmailAddress">Initial value of the PrimaryEmailAddress property.</param>
        /// <param name="membership">Initial value of the Membership property.</param>
        /// <param name="primaryPhone">Initial value of the PrimaryPhone property.</param>
        /// <param name="initialBeginDate">Initial value of the InitialBeginDate property.</param>
        /// <param name="state">Initial value of the State property.</param>
        /// <param name="beginDate">Initial value of the BeginDate property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="segmentLinkId1">Initial value of the SegmentLinkId1 property.</param>
        /// <param name="segmentLinkId2">Initial value of the SegmentLinkId2 property.</param>
        /// <param name="endDate">Initial value of the EndDate property.</param>
        public static SubgroupRosterItem CreateSubgroupRosterItem(global::System.String internalKey, global::System.String navigationKey, global::System.Int64 customerSegmentId, global::System.String organizationId, global::System.String organizationUnitId, global::System.String city, global::System.String countryCode, global::System.String countryDescription, global::System.String subgroupMasterCustomerId, global::System.Int32 subgroupSubCustomerId, global::System.String firstName, global::System.String formattedAddress, global::System.String lastName, global::System.String masterCustomerId, global::System.String name, global::System.String postalCode, global::System.String primaryEmailAddress, global::System.String membership, global::System.String primaryPhone, global::System.DateTime initialBeginDate, global::System.String state, global::System.DateTime beginDate, global::System.Int32 subCustomerId, global::System.String segmentLinkId1, global::System.String segmentLinkId2, global::System.DateTime endDate)
        {
            SubgroupRosterItem subgroupRosterItem = new SubgroupRosterItem();
            subgroupRosterItem.InternalKey = internalKey;
            subgroupRosterItem.NavigationKey = navigationKey;
            subgroupRosterItem.CustomerSegmentId = customerSegmentId;
            subgroupRosterItem.OrganizationId = organizationId;
            subgroupRosterItem.OrganizationUnitId = organizationUnitId;
            subgroupRosterItem.City = city;
            subgroupRosterItem.CountryCode = countryCode;
            subgroupRosterItem.CountryDescription = countryDescription;
            subgroupRosterItem.SubgroupMasterCustomerId = subgroupMasterCustomerId;
            subgroupRosterItem.SubgroupSubCustomerId = subgroupSubCustomerId;
            subgroupRosterItem.FirstName = firstName;
            subgroupRosterItem.FormattedAddress = formattedAddress;
            subgroupRosterItem.LastName = lastName;
            subgroupRosterItem.MasterCustomerId = masterCustomerId;
            subgroupRosterItem.Name = name;
            subgroupRosterItem.PostalCode = postalCode;
            subgroupRosterItem.PrimaryEmailAddress = primaryEmailAddress;
            subgroupRosterItem.Membership = membership;
            subgroupRosterItem.PrimaryPhone = primaryPhone;
            subgroupRosterItem.InitialBeginDate = initialBeginDate;
            subgroupRosterItem.State = state;
            subgroupRosterItem.BeginDate = beginDate;
            subgroupRosterItem.SubCustomerId = subCustomerId;
            subgroupRosterItem.SegmentLinkId1 = segmentLinkId1;
            subgroupRosterItem.SegmentLinkId2 = segmentLinkId2;
            subgroupRosterItem.EndDate = endDate;
            return subgroupRosterItem;
        }
        #endregion
        #region Simple Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnnavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnnavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnnavigationKeyChanging(global::System.String value);
        partial void OnnavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> CustomerSegmentId
        {
            get
            {
                return _CustomerSegmentId;
            }
            set
            {
                if (_CustomerSegmentId != value)
                {
                    OncustomerSegmentIdChanging(value);
                    ReportPropertyChanging("CustomerSegmentId");
                    _CustomerSegmentId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerSegmentId");
                    OncustomerSegmentIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _CustomerSegmentId;
        partial void OncustomerSegmentIdChanging(Nullable<global::System.Int64> value);
        partial void OncustomerSegmentIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnorganizationIdChanging(value);
                    ReportPropertyChanging("OrganizationId");
                    _OrganizationId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationId");
                    OnorganizationIdChanged();
                }
            }
        }
        private global::System.String _OrganizationId;
        partial void OnorganizationIdChanging(global::System.String value);
        partial void OnorganizationIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnorganizationUnitIdChanging(value);
                    ReportPropertyChanging("OrganizationUnitId");
                    _OrganizationUnitId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationUnitId");
                    OnorganizationUnitIdChanged();
                }
            }
        }
        private global::System.String _OrganizationUnitId;
        partial void OnorganizationUnitIdChanging(global::System.String value);
        partial void OnorganizationUnitIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OncityChanging(value);
                    ReportPropertyChanging("City");
                    _City = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("City");
                    OncityChanged();
                }
            }
        }
        private global::System.String _City;
        partial void OncityChanging(global::System.String value);
        partial void OncityChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OncountryCodeChanging(value);
                    ReportPropertyChanging("CountryCode");
                    _CountryCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CountryCode");
                    OncountryCodeChanged();
                }
            }
        }
        private global::System.String _CountryCode;
        partial void OncountryCodeChanging(global::System.String value);
        partial void OncountryCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CountryDescription
        {
            get
            {
                return _CountryDescription;
            }
            set
            {
                if (_CountryDescription != value)
                {
                    OncountryDescriptionChanging(value);
                    ReportPropertyChanging("CountryDescription");
                    _CountryDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CountryDescription");
                    OncountryDescriptionChanged();
                }
            }
        }
        private global::System.String _CountryDescription;
        partial void OncountryDescriptionChanging(global::System.String value);
        partial void OncountryDescriptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SubgroupMasterCustomerId
        {
            get
            {
                return _SubgroupMasterCustomerId;
            }
            set
            {
                if (_SubgroupMasterCustomerId != value)
                {
                    OnsubgroupMasterCustomerIdChanging(value);
                    ReportPropertyChanging("SubgroupMasterCustomerId");
                    _SubgroupMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubgroupMasterCustomerId");
                    OnsubgroupMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _SubgroupMasterCustomerId;
        partial void OnsubgroupMasterCustomerIdChanging(global::System.String value);
        partial void OnsubgroupMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> SubgroupSubCustomerId
        {
            get
            {
                return _SubgroupSubCustomerId;
            }
            set
            {
                if (_SubgroupSubCustomerId != value)
                {
                    OnsubgroupSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubgroupSubCustomerId");
                    _SubgroupSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubgroupSubCustomerId");
                    OnsubgroupSubCustomerIdChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SubgroupSubCustomerId;
        partial void OnsubgroupSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnsubgroupSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String FirstName
        {
            get
            {
                return _FirstName;
            }
            set
            {
                if (_FirstName != value)
                {
                    OnfirstNameChanging(value);
                    ReportPropertyChanging("FirstName");
                    _FirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FirstName");
                    OnfirstNameChanged();
                }
            }
        }
        private global::System.String _FirstName;
        partial void OnfirstNameChanging(global::System.String value);
        partial void OnfirstNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String FormattedAddress
        {
            get
            {
                return _FormattedAddress;
            }
            set
            {
                if (_FormattedAddress != value)
                {
                    OnformattedAddressChanging(value);
                    ReportPropertyChanging("FormattedAddress");
                    _FormattedAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FormattedAddress");
                    OnformattedAddressChanged();
                }
            }
        }
        private global::System.String _FormattedAddress;
        partial void OnformattedAddressChanging(global::System.String value);
        partial void OnformattedAddressChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnlastNameChanging(value);
                    ReportPropertyChanging("LastName");
                    _LastName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LastName");
                    OnlastNameChanged();
                }
            }
        }
        private global::System.String _LastName;
        partial void OnlastNameChanging(global::System.String value);
        partial void OnlastNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnmasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnmasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnmasterCustomerIdChanging(global::System.String value);
        partial void OnmasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Name
        {
            get
            {
                return _Name;
            }
            set
            {
                if (_Name != value)
                {
                    OnnameChanging(value);
                    ReportPropertyChanging("Name");
                    _Name = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                    OnnameChanged();
                }
            }
        }
        private global::System.String _Name;
        partial void OnnameChanging(global::System.String value);
        partial void OnnameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnpostalCodeChanging(value);
                    ReportPropertyChanging("PostalCode");
                    _PostalCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PostalCode");
                    OnpostalCodeChanged();
                }
            }
        }
        private global::System.String _PostalCode;
        partial void OnpostalCodeChanging(global::System.String value);
        partial void OnpostalCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String PrimaryEmailAddress
        {
            get
            {
                return _PrimaryEmailAddress;
            }
            set
            {
                if (_PrimaryEmailAddress != value)
                {
                    OnprimaryEmailAddressChanging(value);
                    ReportPropertyChanging("PrimaryEmailAddress");
                    _PrimaryEmailAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrimaryEmailAddress");
                    OnprimaryEmailAddressChanged();
                }
            }
        }
        private global::System.String _PrimaryEmailAddress;
        partial void OnprimaryEmailAddressChanging(global::System.String value);
        partial void OnprimaryEmailAddressChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnmembershipChanging(value);
                    ReportPropertyChanging("Membership");
                    _Membership = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Membership");
                    OnmembershipChanged();
                }
            }
        }
        private global::System.String _Membership;
        partial void OnmembershipChanging(global::System.String value);
        partial void OnmembershipChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String PrimaryPhone
        {
            get
            {
                return _PrimaryPhone;
            }
            set
            {
                if (_PrimaryPhone != value)
                {
                    OnprimaryPhoneChanging(value);
                    ReportPropertyChanging("PrimaryPhone");
                    _PrimaryPhone = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrimaryPhone");
                    OnprimaryPhoneChanged();
                }
            }
        }
        private global::System.String _PrimaryPhone;
        partial void OnprimaryPhoneChanging(global::System.String value);
        partial void OnprimaryPhoneChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> InitialBeginDate
        {
            get
            {
                return _InitialBeginDate;
            }
            set
            {
                if (_InitialBeginDate != value)
                {
                    OninitialBeginDateChanging(value);
                    ReportPropertyChanging("InitialBeginDate");
                    _InitialBeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("InitialBeginDate");
                    OninitialBeginDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _InitialBeginDate;
        partial void OninitialBeginDateChanging(Nullable<global::System.DateTime> value);
        partial void OninitialBeginDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnstateChanging(value);
                    ReportPropertyChanging("State");
                    _State = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("State");
                    OnstateChanged();
                }
            }
        }
        private global::System.String _State;
        partial void OnstateChanging(global::System.String value);
        partial void OnstateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> BeginDate
        {
            get
            {
                return _BeginDate;
            }
            set
            {
                if (_BeginDate != value)
                {
                    OnbeginDateChanging(value);
                    ReportPropertyChanging("BeginDate");
                    _BeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BeginDate");
                    OnbeginDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _BeginDate;
        partial void OnbeginDateChanging(Nullable<global::System.DateTime> value);
        partial void OnbeginDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnsubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnsubCustomerIdChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerId;
        partial void OnsubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnsubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SegmentLinkId1
        {
            get
            {
                return _SegmentLinkId1;
            }
            set
            {
                if (_SegmentLinkId1 != value)
                {
                    OnsegmentLinkId1Changing(value);
                    ReportPropertyChanging("SegmentLinkId1");
                    _SegmentLinkId1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentLinkId1");
                    OnsegmentLinkId1Changed();
                }
            }
        }
        private global::System.String _SegmentLinkId1;
        partial void OnsegmentLinkId1Changing(global::System.String value);
        partial void OnsegmentLinkId1Changed();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnsegmentLinkId2Changing(value);
                    ReportPropertyChanging("SegmentLinkId2");
                    _SegmentLinkId2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentLinkId2");
                    OnsegmentLinkId2Changed();
                }
            }
        }
        private global::System.String _SegmentLinkId2;
        partial void OnsegmentLinkId2Changing(global::System.String value);
        partial void OnsegmentLinkId2Changed();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                if (_EndDate != value)
                {
                    OnendDateChanging(value);
                    ReportPropertyChanging("EndDate");
                    _EndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                    OnendDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _EndDate;
        partial void OnendDateChanging(Nullable<global::System.DateTime> value);
        partial void OnendDateChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "SubgroupRosterItemsToSubgroupRosterItem", "SubgroupRoster")]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Runtime.Serialization.DataMember]
        public SubgroupRoster Items
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<SubgroupRoster>("Milerel.DataServices.EF.Model.Base.DataModel.SubgroupRosterItemsToSubgroupRosterItem", "SubgroupRoster").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<SubgroupRoster>("Milerel.DataServices.EF.Model.Base.DataModel.SubgroupRosterItemsToSubgroupRosterItem", "SubgroupRoster").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.Browsable(false)]
        [global::System.Runtime.Serialization.DataMember]
        public global::System.Data.Objects.DataClasses.EntityReference<SubgroupRoster> ItemsReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<SubgroupRoster>("Milerel.DataServices.EF.Model.Base.DataModel.SubgroupRosterItemsToSubgroupRosterItem", "SubgroupRoster");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<SubgroupRoster>("Milerel.DataServices.EF.Model.Base.DataModel.SubgroupRosterItemsToSubgroupRosterItem", "SubgroupRoster", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="SubscriptionProduct")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class SubscriptionProduct : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new SubscriptionProduct object.
        /// </summary>
        /// <param name="productId">Initial value of the ProductId property.</param>
        /// <param name="companySizeFlag">Initial value of the CompanySizeFlag property.</param>
        /// <param name="industryFlag">Initial value of the IndustryFlag property.</param>
        /// <param name="jobTitleFlag">Initial value of the JobTitleFlag property.</param>
        /// <param name="jobFunctionFlag">Initial value of the JobFunctionFlag property.</param>
        /// <param name="sicCodeFlag">Initial value of the SicCodeFlag property.</param>
        /// <param name="auditAgencyCode">Initial value of the AuditAgencyCode property.</param>
        public static SubscriptionProduct CreateSubscriptionProduct(global::System.Int64 productId, global::System.Boolean companySizeFlag, global::System.Boolean industryFlag, global::System.Boolean jobTitleFlag, global::System.Boolean jobFunctionFlag, global::System.Boolean sicCodeFlag, global::System.String auditAgencyCode)
        {
            SubscriptionProduct subscriptionProduct = new SubscriptionProduct();
            subscriptionProduct.ProductId = productId;
            subscriptionProduct.CompanySizeFlag = companySizeFlag;
            subscriptionProduct.IndustryFlag = industryFlag;
            subscriptionProduct.JobTitleFlag = jobTitleFlag;
            subscriptionProduct.JobFunctionFlag = jobFunctionFlag;
            subscriptionProduct.SicCodeFlag = sicCodeFlag;
            subscriptionProduct.AuditAgencyCode = auditAgencyCode;
            return subscriptionProduct;
        }
        #endregion
        #region Simple Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.Int64 ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                if (_ProductId != value)
                {
                    OnProductIdChanging(value);
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> CompanySizeFlag
        {
            get
            {
                return _CompanySizeFlag;
            }
            set
            {
                if (_CompanySizeFlag != value)
                {
                    OnCompanySizeFlagChanging(value);
                    ReportPropertyChanging("CompanySizeFlag");
                    _CompanySizeFlag = StructuralObject.SetValidValue(value);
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> IndustryFlag
        {
            get
            {
                return _IndustryFlag;
            }
            set
            {
                if (_IndustryFlag != value)
                {
                    OnIndustryFlagChanging(value);
                    ReportPropertyChanging("IndustryFlag");
                    _IndustryFlag = StructuralObject.SetValidValue(value);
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> JobTitleFlag
        {
            get
            {
                return _JobTitleFlag;
            }
            set
            {
                if (_JobTitleFlag != value)
                {
                    OnJobTitleFlagChanging(value);
                    ReportPropertyChanging("JobTitleFlag");
                    _JobTitleFlag = StructuralObject.SetValidValue(value);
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> JobFunctionFlag
        {
            get
            {
                return _JobFunctionFlag;
            }
            set
            {
                if (_JobFunctionFlag != value)
                {
                    OnJobFunctionFlagChanging(value);
                    ReportPropertyChanging("JobFunctionFlag");
                    _JobFunctionFlag = StructuralObject.SetValidValue(value);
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> SicCodeFlag
        {
            get
            {
                return _SicCodeFlag;
            }
            set
            {
                if (_SicCodeFlag != value)
                {
                    OnSicCodeFlagChanging(value);
                    ReportPropertyChanging("SicCodeFlag");
                    _SicCodeFlag = StructuralObject.SetValidValue(value);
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AuditAgencyCode
        {
            get
            {
                return _AuditAgencyCode;
            }
            set
            {
                if (_AuditAgencyCode != value)
                {
                    OnAuditAgencyCodeChanging(value);
                    ReportPropertyChanging("AuditAgencyCode");
                    _AuditAgencyCode = StructuralObject.SetValidValue(value, true);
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
    /// Input value object for Transfer Cart operation
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="TransferCartInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class TransferCartInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new TransferCartInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="gUID">Initial value of the GUID property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        public static TransferCartInput CreateTransferCartInput(global::System.String internalKey, global::System.String navigationKey, global::System.String gUID, global::System.String masterCustomerId, global::System.Int32 subCustomerId)
        {
            TransferCartInput transferCartInput = new TransferCartInput();
            transferCartInput.InternalKey = internalKey;
            transferCartInput.NavigationKey = navigationKey;
            transferCartInput.GUID = gUID;
            transferCartInput.MasterCustomerId = masterCustomerId;
            transferCartInput.SubCustomerId = subCustomerId;
            return transferCartInput;
        }
        #endregion
        #region Simple Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnnavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnnavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnnavigationKeyChanging(global::System.String value);
        partial void OnnavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.String GUID
        {
            get
            {
                return _GUID;
            }
            set
            {
                if (_GUID != value)
                {
                    OnGUIDChanging(value);
                    ReportPropertyChanging("GUID");
                    _GUID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("GUID");
                    OnGUIDChanged();
                }
            }
        }
        private global::System.String _GUID;
        partial void OnGUIDChanging(global::System.String value);
        partial void OnGUIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.Int32 SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32 _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Int32 value);
        partial void OnSubCustomerIdChanged();

        #endregion

    }

    #endregion
    
}
    
#pragma warning restore 1591

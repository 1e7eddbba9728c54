using System;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using System.ComponentModel;
using System.ComponentModel.DataAnnotations;

[assembly: EdmSchemaAttribute()]

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    #region RosterItem
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference = true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="RosterItem")]
    public partial class RosterItem : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new RosterItem object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="customerSegmentId">Initial value of the CustomerSegmentId property.</param>
        /// <param name="organizationId">Initial value of the OrganizationId property.</param>
        /// <param name="organizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="city">Initial value of the City property.</param>
        /// <param name="countryCode">Initial value of the CountryCode property.</param>
        /// <param name="countryDescription">Initial value of the CountryDescription property.</param>
        /// <param name="employerMasterCustomerId">Initial value of the EmployerMasterCustomerId property.</param>
        /// <param name="employerSubCustomerId">Initial value of the EmployerSubCustomerId property.</param>
        /// <param name="firstName">Initial value of the FirstName property.</param>
        /// <param name="formattedAddress">Initial value of the FormattedAddress property.</param>
        /// <param name="lastName">Initial value of the LastName property.</param>
        /// <param name="masterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="name">Initial value of the Name property.</param>
        /// <param name="postalCode">Initial value of the PostalCode property.</param>
        /// <param name="primaryEmailAddress">Initial value of the PrimaryEmailAddress property.</param>
        /// <param name="primaryJobTitle">Initial value of the PrimaryJobTitle property.</param>
        /// <param name="primaryPhone">Initial value of the PrimaryPhone property.</param>
        /// <param name="relationshipCode">Initial value of the RelationshipCode property.</param>
        /// <param name="state">Initial value of the State property.</param>
        /// <param name="status">Initial value of the Status property.</param>
        /// <param name="subCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="segmentLinkId1">Initial value of the SegmentLinkId1 property.</param>
        /// <param name="censusContactRelationshipCodeString">Initial value of the CensusContactRelationshipCodeString property.</param>
        /// <param name="censusContactRelationshipCode">Initial value of the CensusContactRelationshipCode property.</param>
        /// <param name="jobFunctionCodeString">Initial value of the JobFunctionCodeString property.</param>
        /// <param name="hasOBNORAServicesRelationship">Initial value of the HasOBNORAServicesRelationship property.</param>
        /// <param name="hasOBNORASurveyInfoRelationship">Initial value of the HasOBNORASurveyInfoRelationship property.</param>
        /// <param name="hasOBNORAWebAccessRelationship">Initial value of the HasOBNORAWebAccessRelationship property.</param>
        public static RosterItem CreateRosterItem(global::System.String internalKey, global::System.String navigationKey, global::System.Int64 customerSegmentId, global::System.String organizationId, global::System.String organizationUnitId, global::System.String city, global::System.String countryCode, global::System.String countryDescription, global::System.String employerMasterCustomerId, global::System.Int32 employerSubCustomerId, global::System.String firstName, global::System.String formattedAddress, global::System.String lastName, global::System.String masterCustomerId, global::System.String name, global::System.String postalCode, global::System.String primaryEmailAddress, global::System.String primaryJobTitle, global::System.String primaryPhone, global::System.String relationshipCode, global::System.String state, global::System.String status, global::System.Int32 subCustomerId, global::System.String segmentLinkId1, global::System.String censusContactRelationshipCodeString, global::System.String censusContactRelationshipCode, global::System.String jobFunctionCodeString, global::System.Boolean hasOBNORAServicesRelationship, global::System.Boolean hasOBNORASurveyInfoRelationship, global::System.Boolean hasOBNORAWebAccessRelationship)
        {
            RosterItem rosterItem = new RosterItem();
            rosterItem.InternalKey = internalKey;
            rosterItem.NavigationKey = navigationKey;
            rosterItem.CustomerSegmentId = customerSegmentId;
            rosterItem.OrganizationId = organizationId;
            rosterItem.OrganizationUnitId = organizationUnitId;
            rosterItem.City = city;
            rosterItem.CountryCode = countryCode;
            rosterItem.CountryDescription = countryDescription;
            rosterItem.EmployerMasterCustomerId = employerMasterCustomerId;
            rosterItem.EmployerSubCustomerId = employerSubCustomerId;
            rosterItem.FirstName = firstName;
            rosterItem.FormattedAddress = formattedAddress;
            rosterItem.LastName = lastName;
            rosterItem.MasterCustomerId = masterCustomerId;
            rosterItem.Name = name;
            rosterItem.PostalCode = postalCode;
            rosterItem.PrimaryEmailAddress = primaryEmailAddress;
            rosterItem.PrimaryJobTitle = primaryJobTitle;
            rosterItem.PrimaryPhone = primaryPhone;
            rosterItem.RelationshipCode = relationshipCode;
            rosterItem.State = state;
            rosterItem.Status = status;
            rosterItem.SubCustomerId = subCustomerId;
            rosterItem.SegmentLinkId1 = segmentLinkId1;
            rosterItem.CensusContactRelationshipCodeString = censusContactRelationshipCodeString;
            rosterItem.CensusContactRelationshipCode = censusContactRelationshipCode;
            rosterItem.JobFunctionCodeString = jobFunctionCodeString;
            rosterItem.HasOBNORAServicesRelationship = hasOBNORAServicesRelationship;
            rosterItem.HasOBNORASurveyInfoRelationship = hasOBNORASurveyInfoRelationship;
            rosterItem.HasOBNORAWebAccessRelationship = hasOBNORAWebAccessRelationship;
            return rosterItem;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> CustomerSegmentId
        {
            get
            {
                return _CustomerSegmentId;
            }
            set
            {
                if (_CustomerSegmentId != value)
                {
                    OnCustomerSegmentIdChanging(value);
                    ReportPropertyChanging("CustomerSegmentId");
                    _CustomerSegmentId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerSegmentId");
                    OnCustomerSegmentIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _CustomerSegmentId;
        partial void OnCustomerSegmentIdChanging(Nullable<global::System.Int64> value);
        partial void OnCustomerSegmentIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    _OrganizationId = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    _OrganizationUnitId = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnCountryDescriptionChanging(value);
                    ReportPropertyChanging("CountryDescription");
                    _CountryDescription = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String EmployerMasterCustomerId
        {
            get
            {
                return _EmployerMasterCustomerId;
            }
            set
            {
                if (_EmployerMasterCustomerId != value)
                {
                    OnEmployerMasterCustomerIdChanging(value);
                    ReportPropertyChanging("EmployerMasterCustomerId");
                    _EmployerMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmployerMasterCustomerId");
                    OnEmployerMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _EmployerMasterCustomerId;
        partial void OnEmployerMasterCustomerIdChanging(global::System.String value);
        partial void OnEmployerMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> EmployerSubCustomerId
        {
            get
            {
                return _EmployerSubCustomerId;
            }
            set
            {
                if (_EmployerSubCustomerId != value)
                {
                    OnEmployerSubCustomerIdChanging(value);
                    ReportPropertyChanging("EmployerSubCustomerId");
                    _EmployerSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EmployerSubCustomerId");
                    OnEmployerSubCustomerIdChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _EmployerSubCustomerId;
        partial void OnEmployerSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnEmployerSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnFirstNameChanging(value);
                    ReportPropertyChanging("FirstName");
                    _FirstName = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnFormattedAddressChanging(value);
                    ReportPropertyChanging("FormattedAddress");
                    _FormattedAddress = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    _LastName = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnNameChanging(value);
                    ReportPropertyChanging("Name");
                    _Name = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnPrimaryEmailAddressChanging(value);
                    ReportPropertyChanging("PrimaryEmailAddress");
                    _PrimaryEmailAddress = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String PrimaryJobTitle
        {
            get
            {
                return _PrimaryJobTitle;
            }
            set
            {
                if (_PrimaryJobTitle != value)
                {
                    OnPrimaryJobTitleChanging(value);
                    ReportPropertyChanging("PrimaryJobTitle");
                    _PrimaryJobTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrimaryJobTitle");
                    OnPrimaryJobTitleChanged();
                }
            }
        }
        private global::System.String _PrimaryJobTitle;
        partial void OnPrimaryJobTitleChanging(global::System.String value);
        partial void OnPrimaryJobTitleChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnPrimaryPhoneChanging(value);
                    ReportPropertyChanging("PrimaryPhone");
                    _PrimaryPhone = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String RelationshipCode
        {
            get
            {
                return _RelationshipCode;
            }
            set
            {
                if (_RelationshipCode != value)
                {
                    OnRelationshipCodeChanging(value);
                    ReportPropertyChanging("RelationshipCode");
                    _RelationshipCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RelationshipCode");
                    OnRelationshipCodeChanged();
                }
            }
        }
        private global::System.String _RelationshipCode;
        partial void OnRelationshipCodeChanging(global::System.String value);
        partial void OnRelationshipCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String Status
        {
            get
            {
                return _Status;
            }
            set
            {
                if (_Status != value)
                {
                    OnStatusChanging(value);
                    ReportPropertyChanging("Status");
                    _Status = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Status");
                    OnStatusChanged();
                }
            }
        }
        private global::System.String _Status;
        partial void OnStatusChanging(global::System.String value);
        partial void OnStatusChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> SubCustomerId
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
        private Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnSegmentLinkId1Changing(value);
                    ReportPropertyChanging("SegmentLinkId1");
                    _SegmentLinkId1 = StructuralObject.SetValidValue(value, true);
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CensusContactRelationshipCodeString
        {
            get
            {
                return _CensusContactRelationshipCodeString;
            }
            set
            {
                if (_CensusContactRelationshipCodeString != value)
                {
                    OnCensusContactRelationshipCodeStringChanging(value);
                    ReportPropertyChanging("CensusContactRelationshipCodeString");
                    _CensusContactRelationshipCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CensusContactRelationshipCodeString");
                    OnCensusContactRelationshipCodeStringChanged();
                }
            }
        }
        private global::System.String _CensusContactRelationshipCodeString;
        partial void OnCensusContactRelationshipCodeStringChanging(global::System.String value);
        partial void OnCensusContactRelationshipCodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String CensusContactRelationshipCode
        {
            get
            {
                return _CensusContactRelationshipCode;
            }
            set
            {
                if (_CensusContactRelationshipCode != value)
                {
                    OnCensusContactRelationshipCodeChanging(value);
                    ReportPropertyChanging("CensusContactRelationshipCode");
                    _CensusContactRelationshipCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CensusContactRelationshipCode");
                    OnCensusContactRelationshipCodeChanged();
                }
            }
        }
        private global::System.String _CensusContactRelationshipCode;
        partial void OnCensusContactRelationshipCodeChanging(global::System.String value);
        partial void OnCensusContactRelationshipCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String JobFunctionCodeString
        {
            get
            {
                return _JobFunctionCodeString;
            }
            set
            {
                if (_JobFunctionCodeString != value)
                {
                    OnJobFunctionCodeStringChanging(value);
                    ReportPropertyChanging("JobFunctionCodeString");
                    _JobFunctionCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("JobFunctionCodeString");
                    OnJobFunctionCodeStringChanged();
                }
            }
        }
        private global::System.String _JobFunctionCodeString;
        partial void OnJobFunctionCodeStringChanging(global::System.String value);
        partial void OnJobFunctionCodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> HasOBNORAServicesRelationship
        {
            get
            {
                return _HasOBNORAServicesRelationship;
            }
            set
            {
                if (_HasOBNORAServicesRelationship != value)
                {
                    OnHasOBNORAServicesRelationshipChanging(value);
                    ReportPropertyChanging("HasOBNORAServicesRelationship");
                    _HasOBNORAServicesRelationship = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("HasOBNORAServicesRelationship");
                    OnHasOBNORAServicesRelationshipChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _HasOBNORAServicesRelationship;
        partial void OnHasOBNORAServicesRelationshipChanging(Nullable<global::System.Boolean> value);
        partial void OnHasOBNORAServicesRelationshipChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> HasOBNORASurveyInfoRelationship
        {
            get
            {
                return _HasOBNORASurveyInfoRelationship;
            }
            set
            {
                if (_HasOBNORASurveyInfoRelationship != value)
                {
                    OnHasOBNORASurveyInfoRelationshipChanging(value);
                    ReportPropertyChanging("HasOBNORASurveyInfoRelationship");
                    _HasOBNORASurveyInfoRelationship = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("HasOBNORASurveyInfoRelationship");
                    OnHasOBNORASurveyInfoRelationshipChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _HasOBNORASurveyInfoRelationship;
        partial void OnHasOBNORASurveyInfoRelationshipChanging(Nullable<global::System.Boolean> value);
        partial void OnHasOBNORASurveyInfoRelationshipChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> HasOBNORAWebAccessRelationship
        {
            get
            {
                return _HasOBNORAWebAccessRelationship;
            }
            set
            {
                if (_HasOBNORAWebAccessRelationship != value)
                {
                    OnHasOBNORAWebAccessRelationshipChanging(value);
                    ReportPropertyChanging("HasOBNORAWebAccessRelationship");
                    _HasOBNORAWebAccessRelationship = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("HasOBNORAWebAccessRelationship");
                    OnHasOBNORAWebAccessRelationshipChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _HasOBNORAWebAccessRelationship;
        partial void OnHasOBNORAWebAccessRelationshipChanging(Nullable<global::System.Boolean> value);
        partial void OnHasOBNORAWebAccessRelationshipChanged();

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "AffiliateRosterItemsToRosterItem", "AffiliateRoster")]
        public AffiliateRoster Items
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AffiliateRoster>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AffiliateRosterItemsToRosterItem", "AffiliateRoster").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AffiliateRoster>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AffiliateRosterItemsToRosterItem", "AffiliateRoster").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<AffiliateRoster> ItemsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AffiliateRoster>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AffiliateRosterItemsToRosterItem", "AffiliateRoster");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<AffiliateRoster>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AffiliateRosterItemsToRosterItem", "AffiliateRoster", value);
                }
            }
        }

        #endregion

    }

    #endregion

    #endregion

}

#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileFullProfile")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class MobileFullProfile : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileFullProfile object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Credentials">Initial value of the Credentials property.</param>
        /// <param name="Type">Initial value of the Type property.</param>
        /// <param name="Id">Initial value of the Id property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="EncrMasterCustomerId">Initial value of the EncrMasterCustomerId property.</param>
        /// <param name="EncrSubCustomerId">Initial value of the EncrSubCustomerId property.</param>
        /// <param name="DisplayName">Initial value of the DisplayName property.</param>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="PreferredCurrency">Initial value of the PreferredCurrency property.</param>
        /// <param name="JobTitle">Initial value of the JobTitle property.</param>
        /// <param name="CCType">Initial value of the CCType property.</param>
        /// <param name="CCNumber">Initial value of the CCNumber property.</param>
        /// <param name="ModOper">Initial value of the ModOper property.</param>
        /// <param name="IncludeInDirectory">Initial value of the IncludeInDirectory property.</param>
        /// <param name="IncludeInMobileDirectory">Initial value of the IncludeInMobileDirectory property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static MobileFullProfile CreateMobileFullProfile(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Credentials, global::System.String Type, global::System.String Id, global::System.String MasterCustomerId, global::System.String SubCustomerId, global::System.String EncrMasterCustomerId, global::System.String EncrSubCustomerId, global::System.String DisplayName, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String PreferredCurrency, global::System.String JobTitle, global::System.String CCType, global::System.String CCNumber, global::System.String ModOper, global::System.Boolean IncludeInDirectory, global::System.Boolean IncludeInMobileDirectory, global::System.String AddedOrModifiedBy)
        {
            MobileFullProfile mobileFullProfile = new MobileFullProfile();
            mobileFullProfile.InternalKey = InternalKey;
            mobileFullProfile.NavigationKey = NavigationKey;
            mobileFullProfile.Credentials = Credentials;
            mobileFullProfile.Type = Type;
            mobileFullProfile.Id = Id;
            mobileFullProfile.MasterCustomerId = MasterCustomerId;
            mobileFullProfile.SubCustomerId = SubCustomerId;
            mobileFullProfile.EncrMasterCustomerId = EncrMasterCustomerId;
            mobileFullProfile.EncrSubCustomerId = EncrSubCustomerId;
            mobileFullProfile.DisplayName = DisplayName;
            mobileFullProfile.OrganizationId = OrganizationId;
            mobileFullProfile.OrganizationUnitId = OrganizationUnitId;
            mobileFullProfile.PreferredCurrency = PreferredCurrency;
            mobileFullProfile.JobTitle = JobTitle;
            mobileFullProfile.CCType = CCType;
            mobileFullProfile.CCNumber = CCNumber;
            mobileFullProfile.ModOper = ModOper;
            mobileFullProfile.IncludeInDirectory = IncludeInDirectory;
            mobileFullProfile.IncludeInMobileDirectory = IncludeInMobileDirectory;
            mobileFullProfile.AddedOrModifiedBy = AddedOrModifiedBy;
            return mobileFullProfile;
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable=true)]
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Credentials
        {
            get
            {
                return _Credentials;
            }
            set
            {
                if (_Credentials != value)
                {
                    OnCredentialsChanging(value);
                    ReportPropertyChanging("Credentials");
                    _Credentials = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Credentials");
                    OnCredentialsChanged();
                }
            }
        }
        private global::System.String _Credentials;
        partial void OnCredentialsChanging(global::System.String value);
        partial void OnCredentialsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Type
        {
            get
            {
                return _Type;
            }
            set
            {
                if (_Type != value)
                {
                    OnTypeChanging(value);
                    ReportPropertyChanging("Type");
                    _Type = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Type");
                    OnTypeChanged();
                }
            }
        }
        private global::System.String _Type;
        partial void OnTypeChanging(global::System.String value);
        partial void OnTypeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Id
        {
            get
            {
                return _Id;
            }
            set
            {
                if (_Id != value)
                {
                    OnIdChanging(value);
                    ReportPropertyChanging("Id");
                    _Id = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Id");
                    OnIdChanged();
                }
            }
        }
        private global::System.String _Id;
        partial void OnIdChanging(global::System.String value);
        partial void OnIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SubCustomerId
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
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.String _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.String value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EncrMasterCustomerId
        {
            get
            {
                return _EncrMasterCustomerId;
            }
            set
            {
                if (_EncrMasterCustomerId != value)
                {
                    OnEncrMasterCustomerIdChanging(value);
                    ReportPropertyChanging("EncrMasterCustomerId");
                    _EncrMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EncrMasterCustomerId");
                    OnEncrMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _EncrMasterCustomerId;
        partial void OnEncrMasterCustomerIdChanging(global::System.String value);
        partial void OnEncrMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EncrSubCustomerId
        {
            get
            {
                return _EncrSubCustomerId;
            }
            set
            {
                if (_EncrSubCustomerId != value)
                {
                    OnEncrSubCustomerIdChanging(value);
                    ReportPropertyChanging("EncrSubCustomerId");
                    _EncrSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EncrSubCustomerId");
                    OnEncrSubCustomerIdChanged();
                }
            }
        }
        private global::System.String _EncrSubCustomerId;
        partial void OnEncrSubCustomerIdChanging(global::System.String value);
        partial void OnEncrSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String DisplayName
        {
            get
            {
                return _DisplayName;
            }
            set
            {
                if (_DisplayName != value)
                {
                    OnDisplayNameChanging(value);
                    ReportPropertyChanging("DisplayName");
                    _DisplayName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DisplayName");
                    OnDisplayNameChanged();
                }
            }
        }
        private global::System.String _DisplayName;
        partial void OnDisplayNameChanging(global::System.String value);
        partial void OnDisplayNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable=true)]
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable=true)]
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PreferredCurrency
        {
            get
            {
                return _PreferredCurrency;
            }
            set
            {
                if (_PreferredCurrency != value)
                {
                    OnPreferredCurrencyChanging(value);
                    ReportPropertyChanging("PreferredCurrency");
                    _PreferredCurrency = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PreferredCurrency");
                    OnPreferredCurrencyChanged();
                }
            }
        }
        private global::System.String _PreferredCurrency;
        partial void OnPreferredCurrencyChanging(global::System.String value);
        partial void OnPreferredCurrencyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String JobTitle
        {
            get
            {
                return _JobTitle;
            }
            set
            {
                if (_JobTitle != value)
                {
                    OnJobTitleChanging(value);
                    ReportPropertyChanging("JobTitle");
                    _JobTitle = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("JobTitle");
                    OnJobTitleChanged();
                }
            }
        }
        private global::System.String _JobTitle;
        partial void OnJobTitleChanging(global::System.String value);
        partial void OnJobTitleChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CCType
        {
            get
            {
                return _CCType;
            }
            set
            {
                if (_CCType != value)
                {
                    OnCCTypeChanging(value);
                    ReportPropertyChanging("CCType");
                    _CCType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CCType");
                    OnCCTypeChanged();
                }
            }
        }
        private global::System.String _CCType;
        partial void OnCCTypeChanging(global::System.String value);
        partial void OnCCTypeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CCNumber
        {
            get
            {
                return _CCNumber;
            }
            set
            {
                if (_CCNumber != value)
                {
                    OnCCNumberChanging(value);
                    ReportPropertyChanging("CCNumber");
                    _CCNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CCNumber");
                    OnCCNumberChanged();
                }
            }
        }
        private global::System.String _CCNumber;
        partial void OnCCNumberChanging(global::System.String value);
        partial void OnCCNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ModOper
        {
            get
            {
                return _ModOper;
            }
            set
            {
                if (_ModOper != value)
                {
                    OnModOperChanging(value);
                    ReportPropertyChanging("ModOper");
                    _ModOper = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ModOper");
                    OnModOperChanged();
                }
            }
        }
        private global::System.String _ModOper;
        partial void OnModOperChanging(global::System.String value);
        partial void OnModOperChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IncludeInDirectory
        {
            get
            {
                return _IncludeInDirectory;
            }
            set
            {
                if (_IncludeInDirectory != value)
                {
                    OnIncludeInDirectoryChanging(value);
                    ReportPropertyChanging("IncludeInDirectory");
                    _IncludeInDirectory = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IncludeInDirectory");
                    OnIncludeInDirectoryChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IncludeInDirectory;
        partial void OnIncludeInDirectoryChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnIncludeInDirectoryChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IncludeInMobileDirectory
        {
            get
            {
                return _IncludeInMobileDirectory;
            }
            set
            {
                if (_IncludeInMobileDirectory != value)
                {
                    OnIncludeInMobileDirectoryChanging(value);
                    ReportPropertyChanging("IncludeInMobileDirectory");
                    _IncludeInMobileDirectory = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IncludeInMobileDirectory");
                    OnIncludeInMobileDirectoryChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IncludeInMobileDirectory;
        partial void OnIncludeInMobileDirectoryChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnIncludeInMobileDirectoryChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                if (_AddedOrModifiedBy != value)
                {
                    OnAddedOrModifiedByChanging(value);
                    ReportPropertyChanging("AddedOrModifiedBy");
                    _AddedOrModifiedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                    OnAddedOrModifiedByChanged();
                }
            }
        }
        private global::System.String _AddedOrModifiedBy;
        partial void OnAddedOrModifiedByChanging(global::System.String value);
        partial void OnAddedOrModifiedByChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileFullProfileUrlsToMobileNameValues", "MobileNameValues")]
        [global::System.Xml.Serialization.XmlArray("Urls")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="MobileNameValues", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileNameValues))]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileNameValues> Urls
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileNameValues>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileUrlsToMobileNameValues", "MobileNameValues");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileNameValues>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileUrlsToMobileNameValues", "MobileNameValues", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileFullProfilePhoneNumbersToMobilePhoneNumbers", "MobilePhoneNumbers")]
        [global::System.Xml.Serialization.XmlArray("PhoneNumbers")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="MobilePhoneNumbers", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobilePhoneNumbers))]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobilePhoneNumbers> PhoneNumbers
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobilePhoneNumbers>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfilePhoneNumbersToMobilePhoneNumbers", "MobilePhoneNumbers");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobilePhoneNumbers>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfilePhoneNumbersToMobilePhoneNumbers", "MobilePhoneNumbers", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileFullProfileOrganizationToMobileProfileOrganization", "MobileProfileOrganization")]
        [global::System.Xml.Serialization.XmlArray("Organization")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="MobileProfileOrganization", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileOrganization))]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileOrganization> Organization
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileOrganization>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileOrganizationToMobileProfileOrganization", "MobileProfileOrganization");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileOrganization>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileOrganizationToMobileProfileOrganization", "MobileProfileOrganization", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileFullProfilePhotosToMobilePhoto", "MobilePhoto")]
        [global::System.Xml.Serialization.XmlArray("Photos")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="MobilePhoto", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobilePhoto))]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobilePhoto> Photos
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobilePhoto>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfilePhotosToMobilePhoto", "MobilePhoto");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobilePhoto>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfilePhotosToMobilePhoto", "MobilePhoto", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileFullProfileCompanyContactToMobileCompanyContact", "MobileCompanyContact")]
        [global::System.Xml.Serialization.XmlArray("CompanyContact")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="MobileCompanyContact", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCompanyContact))]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCompanyContact> CompanyContact
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCompanyContact>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileCompanyContactToMobileCompanyContact", "MobileCompanyContact");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCompanyContact>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileCompanyContactToMobileCompanyContact", "MobileCompanyContact", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileFullProfileNameToMobileProfileName", "MobileProfileName")]
        [global::System.Xml.Serialization.XmlArray("Name")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="MobileProfileName", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileName))]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileName> Name
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileName>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileNameToMobileProfileName", "MobileProfileName");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileName>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileNameToMobileProfileName", "MobileProfileName", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileFullProfileEmailsToMobileNameValues", "MobileNameValues")]
        [global::System.Xml.Serialization.XmlArray("Emails")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="MobileNameValues", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileNameValues))]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileNameValues> Emails
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileNameValues>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileEmailsToMobileNameValues", "MobileNameValues");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileNameValues>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileEmailsToMobileNameValues", "MobileNameValues", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileFullProfileRolesToMobileNameValues", "MobileNameValues")]
        [global::System.Xml.Serialization.XmlArray("Roles")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="MobileNameValues", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileNameValues))]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileNameValues> Roles
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileNameValues>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileRolesToMobileNameValues", "MobileNameValues");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileNameValues>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileRolesToMobileNameValues", "MobileNameValues", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileFullProfileAddressesToMobileProfileAddresses", "MobileProfileAddresses")]
        [global::System.Xml.Serialization.XmlArray("Addresses")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="MobileProfileAddresses", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileAddresses))]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileAddresses> Addresses
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileAddresses>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileAddressesToMobileProfileAddresses", "MobileProfileAddresses");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileAddresses>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileAddressesToMobileProfileAddresses", "MobileProfileAddresses", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetProfileOutputEntryToMobileFullProfile", "MobileGetProfileOutput")]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProfileOutput Entry
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProfileOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProfileOutputEntryToMobileFullProfile", "MobileGetProfileOutput").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProfileOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProfileOutputEntryToMobileFullProfile", "MobileGetProfileOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProfileOutput> EntryReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProfileOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProfileOutputEntryToMobileFullProfile", "MobileGetProfileOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProfileOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetProfileOutputEntryToMobileFullProfile", "MobileGetProfileOutput", value);
                }
            }
        }

        #endregion

    }
}

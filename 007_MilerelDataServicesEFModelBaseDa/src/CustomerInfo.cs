[assembly: global::System.Data.Objects.DataClasses.EdmSchemaAttribute("http://schemas.microsoft.com/ado/2008/09/edm")]

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference = true), global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CustomerInfo")]
    public partial class CustomerInfo : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new CustomerInfo object.
        /// </summary>
        /// <param name="MasterCustomerId">Initial value of MasterCustomerId.</param>
        /// <param name="SubCustomerId">Initial value of SubCustomerId.</param>
        /// <param name="RecordType">Initial value of RecordType.</param>
        /// <param name="FirstName">Initial value of FirstName.</param>
        /// <param name="LabelName">Initial value of LabelName.</param>
        /// <param name="LastName">Initial value of LastName.</param>
        /// <param name="CurrencyCode">Initial value of CurrencyCode.</param>
        /// <param name="PrioritySeq">Initial value of PrioritySeq.</param>
        /// <param name="CustomerClassCode">Initial value of CustomerClassCode.</param>
        public static CustomerInfo CreateCustomerInfo(global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String RecordType, global::System.String FirstName, global::System.String LabelName, global::System.String LastName, global::System.String CurrencyCode, global::System.Int32 PrioritySeq, global::System.String CustomerClassCode)
        {
            CustomerInfo customerInfo = new CustomerInfo();
            customerInfo.MasterCustomerId = MasterCustomerId;
            customerInfo.SubCustomerId = SubCustomerId;
            customerInfo.RecordType = RecordType;
            customerInfo.FirstName = FirstName;
            customerInfo.LabelName = LabelName;
            customerInfo.LastName = LastName;
            customerInfo.CurrencyCode = CurrencyCode;
            customerInfo.PrioritySeq = PrioritySeq;
            customerInfo.CustomerClassCode = CustomerClassCode;
            return customerInfo;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32 _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Int32 value);
        partial void OnSubCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String RecordType
        {
            get
            {
                return _RecordType;
            }
            set
            {
                if (_RecordType != value)
                {
                    OnRecordTypeChanging(value);
                    ReportPropertyChanging("RecordType");
                    _RecordType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
                    _LabelName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> PrioritySeq
        {
            get
            {
                return _PrioritySeq;
            }
            set
            {
                if (_PrioritySeq != value)
                {
                    OnPrioritySeqChanging(value);
                    ReportPropertyChanging("PrioritySeq");
                    _PrioritySeq = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PrioritySeq");
                    OnPrioritySeqChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _PrioritySeq;
        partial void OnPrioritySeqChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnPrioritySeqChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CustomerClassCode
        {
            get
            {
                return _CustomerClassCode;
            }
            set
            {
                if (_CustomerClassCode != value)
                {
                    OnCustomerClassCodeChanging(value);
                    ReportPropertyChanging("CustomerClassCode");
                    _CustomerClassCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerClassCode");
                    OnCustomerClassCodeChanged();
                }
            }
        }
        private global::System.String _CustomerClassCode;
        partial void OnCustomerClassCodeChanging(global::System.String value);
        partial void OnCustomerClassCodeChanged();
        #endregion
        
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CustomerInfoToAddressInfo", "AddressInfo")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<AddressInfo> Addresses
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<AddressInfo>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToAddressInfo", "AddressInfo");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<AddressInfo>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToAddressInfo", "AddressInfo", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CustomerInfoToCusTranscript", "CusTranscript")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<CusTranscript> Transcripts
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusTranscript>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusTranscript", "CusTranscript");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusTranscript>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusTranscript", "CusTranscript", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CustomerInfoToMembershipInfo", "MembershipInfo")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<MembershipInfo> Memberships
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MembershipInfo>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToMembershipInfo", "MembershipInfo");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MembershipInfo>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToMembershipInfo", "MembershipInfo", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CustomerInfoToCusActivity", "CusActivity")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<CusActivity> Activities
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusActivity>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusActivity", "CusActivity");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusActivity>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusActivity", "CusActivity", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CustomerInfoToCusCommunication", "CusCommunication")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<CusCommunication> Communications
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusCommunication>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusCommunication", "CusCommunication");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusCommunication>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusCommunication", "CusCommunication", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CustomerInfoToCusDemographicList", "CusDemographicList")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<CusDemographicList> DemographicLists
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusDemographicList>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusDemographicList", "CusDemographicList");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusDemographicList>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusDemographicList", "CusDemographicList", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CustomerInfoToCusEducation", "CusEducation")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<CusEducation> Educations
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusEducation>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusEducation", "CusEducation");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusEducation>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusEducation", "CusEducation", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CustomerInfoToCusSpecialNeed", "CusSpecialNeed")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<CusSpecialNeed> SpecialNeeds
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusSpecialNeed>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusSpecialNeed", "CusSpecialNeed");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusSpecialNeed>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusSpecialNeed", "CusSpecialNeed", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CustomerInfoToCusOptInOption", "CusOptInOption")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<CusOptInOption> OptInOptions
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusOptInOption>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusOptInOption", "CusOptInOption");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusOptInOption>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusOptInOption", "CusOptInOption", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CustomerInfoToCusRelationship", "CusRelationship")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<CusRelationship> Relationships
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusRelationship>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusRelationship", "CusRelationship");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusRelationship>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusRelationship", "CusRelationship", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CustomerInfoToCusSpecialty", "CusSpecialty")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<CusSpecialty> Specialties
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusSpecialty>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusSpecialty", "CusSpecialty");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusSpecialty>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusSpecialty", "CusSpecialty", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CustomerInfoToCusEmergencyContact", "CusEmergencyContact")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<CusEmergencyContact> EmergencyContacts
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusEmergencyContact>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusEmergencyContact", "CusEmergencyContact");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusEmergencyContact>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusEmergencyContact", "CusEmergencyContact", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CustomerInfoToCusAlias", "CusAlias")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<CusAlias> Aliases
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusAlias>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusAlias", "CusAlias");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusAlias>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusAlias", "CusAlias", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CustomerInfoToCusSegmentControl", "CusSegmentControl")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<CusSegmentControl> SegmentControls
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusSegmentControl>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusSegmentControl", "CusSegmentControl");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusSegmentControl>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusSegmentControl", "CusSegmentControl", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CustomerInfoToCusSegmentMember", "CusSegmentMember")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<CusSegmentMember> SegmentMembers
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusSegmentMember>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusSegmentMember", "CusSegmentMember");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusSegmentMember>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusSegmentMember", "CusSegmentMember", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CustomerInfoToCusBasisHistory", "CusBasisHistory")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Xml.Serialization.SoapIgnore()]
        public global::System.Data.Objects.DataClasses.EntityCollection<CusBasisHistory> BasisHistories
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusBasisHistory>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusBasisHistory", "CusBasisHistory");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusBasisHistory>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToCusBasisHistory", "CusBasisHistory", value);
                }
            }
        }
        #endregion
    }

    #endregion
    
}

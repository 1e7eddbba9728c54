using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CustomerInfo")]
    public partial class CustomerInfo : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new CustomerInfo object.
        /// </summary>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="RecordType">Initial value of the RecordType property.</param>
        /// <param name="FirstName">Initial value of the FirstName property.</param>
        /// <param name="LabelName">Initial value of the LabelName property.</param>
        /// <param name="LastName">Initial value of the LastName property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="PrioritySeq">Initial value of the PrioritySeq property.</param>
        /// <param name="CustomerClassCode">Initial value of the CustomerClassCode property.</param>
        /// <param name="PrimaryPhone">Initial value of the PrimaryPhone property.</param>
        /// <param name="PrimaryEmailAddress">Initial value of the PrimaryEmailAddress property.</param>
        /// <param name="BirthDate">Initial value of the BirthDate property.</param>
        public static CustomerInfo CreateCustomerInfo(global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String RecordType, global::System.String FirstName, global::System.String LabelName, global::System.String LastName, global::System.String CurrencyCode, global::System.Int32 PrioritySeq, global::System.String CustomerClassCode, global::System.String PrimaryPhone, global::System.String PrimaryEmailAddress, global::System.DateTime BirthDate)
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
            customerInfo.PrimaryPhone = PrimaryPhone;
            customerInfo.PrimaryEmailAddress = PrimaryEmailAddress;
            customerInfo.BirthDate = BirthDate;
            return customerInfo;
        }
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    _MasterCustomerId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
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
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    _RecordType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RecordType");
                    OnRecordTypeChanged();
                }
            }
        }
        private global::System.String _RecordType;
        partial void OnRecordTypeChanging(global::System.String value);
        partial void OnRecordTypeChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                    OnCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _CurrencyCode;
        partial void OnCurrencyCodeChanging(global::System.String value);
        partial void OnCurrencyCodeChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    _PrioritySeq = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PrioritySeq");
                    OnPrioritySeqChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _PrioritySeq;
        partial void OnPrioritySeqChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnPrioritySeqChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    _CustomerClassCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CustomerClassCode");
                    OnCustomerClassCodeChanged();
                }
            }
        }
        private global::System.String _CustomerClassCode;
        partial void OnCustomerClassCodeChanging(global::System.String value);
        partial void OnCustomerClassCodeChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.DateTime> BirthDate
        {
            get
            {
                return _BirthDate;
            }
            set
            {
                if (_BirthDate != value)
                {
                    OnBirthDateChanging(value);
                    ReportPropertyChanging("BirthDate");
                    _BirthDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BirthDate");
                    OnBirthDateChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _BirthDate;
        partial void OnBirthDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnBirthDateChanged();

        #endregion

        #region Navigation Properties
    
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CustomerInfoToAddressInfo", "AddressInfo")]
        public EntityCollection<AddressInfo> Addresses
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<AddressInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToAddressInfo", "AddressInfo");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<AddressInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToAddressInfo", "AddressInfo", value);
                }
            }
        }
        
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CustomerInfoToCusTranscript", "CusTranscript")]
        public EntityCollection<CusTranscript> Transcripts
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusTranscript>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusTranscript", "CusTranscript");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusTranscript>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusTranscript", "CusTranscript", value);
                }
            }
        }
        
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CustomerInfoToMembershipInfo", "MembershipInfo")]
        public EntityCollection<MembershipInfo> Memberships
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MembershipInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToMembershipInfo", "MembershipInfo");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MembershipInfo>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToMembershipInfo", "MembershipInfo", value);
                }
            }
        }
        
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CustomerInfoToCusActivity", "CusActivity")]
        public EntityCollection<CusActivity> Activities
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusActivity>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusActivity", "CusActivity");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusActivity>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusActivity", "CusActivity", value);
                }
            }
        }
        
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CustomerInfoToCusCommunication", "CusCommunication")]
        public EntityCollection<CusCommunication> Communications
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusCommunication>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusCommunication", "CusCommunication");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusCommunication>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusCommunication", "CusCommunication", value);
                }
            }
        }
        
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CustomerInfoToCusDemographicList", "CusDemographicList")]
        public EntityCollection<CusDemographicList> DemographicLists
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusDemographicList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusDemographicList", "CusDemographicList");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusDemographicList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusDemographicList", "CusDemographicList", value);
                }
            }
        }
        
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CustomerInfoToCusEducation", "CusEducation")]
        public EntityCollection<CusEducation> Educations
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusEducation>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusEducation", "CusEducation");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusEducation>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusEducation", "CusEducation", value);
                }
            }
        }
        
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CustomerInfoToCusSpecialNeed", "CusSpecialNeed")]
        public EntityCollection<CusSpecialNeed> SpecialNeeds
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusSpecialNeed>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusSpecialNeed", "CusSpecialNeed");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusSpecialNeed>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusSpecialNeed", "CusSpecialNeed", value);
                }
            }
        }
        
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CustomerInfoToCusOptInOption", "CusOptInOption")]
        public EntityCollection<CusOptInOption> OptInOptions
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusOptInOption>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusOptInOption", "CusOptInOption");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusOptInOption>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusOptInOption", "CusOptInOption", value);
                }
            }
        }
        
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CustomerInfoToCusRelationship", "CusRelationship")]
        public EntityCollection<CusRelationship> Relationships
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusRelationship>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusRelationship", "CusRelationship");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusRelationship>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusRelationship", "CusRelationship", value);
                }
            }
        }
        
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CustomerInfoToCusSpecialty", "CusSpecialty")]
        public EntityCollection<CusSpecialty> Specialties
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusSpecialty>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusSpecialty", "CusSpecialty");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusSpecialty>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusSpecialty", "CusSpecialty", value);
                }
            }
        }
        
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CustomerInfoToCusEmergencyContact", "CusEmergencyContact")]
        public EntityCollection<CusEmergencyContact> EmergencyContacts
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusEmergencyContact>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusEmergencyContact", "CusEmergencyContact");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusEmergencyContact>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusEmergencyContact", "CusEmergencyContact", value);
                }
            }
        }
        
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CustomerInfoToCusAlias", "CusAlias")]
        public EntityCollection<CusAlias> Aliases
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusAlias>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusAlias", "CusAlias");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusAlias>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusAlias", "CusAlias", value);
                }
            }
        }
        
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CustomerInfoToCusSegmentControl", "CusSegmentControl")]
        public EntityCollection<CusSegmentControl> SegmentControls
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusSegmentControl>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusSegmentControl", "CusSegmentControl");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusSegmentControl>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusSegmentControl", "CusSegmentControl", value);
                }
            }
        }
        
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CustomerInfoToCusSegmentMember", "CusSegmentMember")]
        public EntityCollection<CusSegmentMember> SegmentMembers
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusSegmentMember>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusSegmentMember", "CusSegmentMember");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusSegmentMember>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusSegmentMember", "CusSegmentMember", value);
                }
            }
        }
        
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CustomerInfoToCusBasisHistory", "CusBasisHistory")]
        public EntityCollection<CusBasisHistory> BasisHistories
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CusBasisHistory>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusBasisHistory", "CusBasisHistory");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CusBasisHistory>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerInfoToCusBasisHistory", "CusBasisHistory", value);
                }
            }
        }

        #endregion

    }
    
}

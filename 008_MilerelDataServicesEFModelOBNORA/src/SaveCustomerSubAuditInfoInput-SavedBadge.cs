#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="SaveCustomerSubAuditInfoInput")]
    public class SaveCustomerSubAuditInfoInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        
        /// <summary>
        /// Create a new SaveCustomerSubAuditInfoInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of InternalKey.</param>
        /// <param name="navigationKey">Initial value of NavigationKey.</param>
        /// <param name="masterCustomerId">Initial value of MasterCustomerId.</param>
        /// <param name="subCustomerId">Initial value of SubCustomerId.</param>
        /// <param name="industryCode">Initial value of IndustryCode.</param>
        /// <param name="companySizeCode">Initial value of CompanySizeCode.</param>
        /// <param name="sicCode">Initial value of SicCode.</param>
        /// <param name="jobFunctionCode">Initial value of JobFunctionCode.</param>
        /// <param name="jobTitleCode">Initial value of JobTitleCode.</param>
        /// <param name="personalInfo">Initial value of PersonalInfo.</param>
        /// <param name="responderName">Initial value of ResponderName.</param>
        public static SaveCustomerSubAuditInfoInput CreateSaveCustomerSubAuditInfoInput(global::System.String internalKey, global::System.String navigationKey, global::System.String masterCustomerId, global::System.Int32 subCustomerId, global::System.String industryCode, global::System.String companySizeCode, global::System.String sicCode, global::System.String jobFunctionCode, global::System.String jobTitleCode, global::System.String personalInfo, global::System.String responderName)
        {
            SaveCustomerSubAuditInfoInput saveCustomerSubAuditInfoInput = new SaveCustomerSubAuditInfoInput();
            saveCustomerSubAuditInfoInput.InternalKey = internalKey;
            saveCustomerSubAuditInfoInput.NavigationKey = navigationKey;
            saveCustomerSubAuditInfoInput.MasterCustomerId = masterCustomerId;
            saveCustomerSubAuditInfoInput.SubCustomerId = subCustomerId;
            saveCustomerSubAuditInfoInput.IndustryCode = industryCode;
            saveCustomerSubAuditInfoInput.CompanySizeCode = companySizeCode;
            saveCustomerSubAuditInfoInput.SicCode = sicCode;
            saveCustomerSubAuditInfoInput.JobFunctionCode = jobFunctionCode;
            saveCustomerSubAuditInfoInput.JobTitleCode = jobTitleCode;
            saveCustomerSubAuditInfoInput.PersonalInfo = personalInfo;
            saveCustomerSubAuditInfoInput.ResponderName = responderName;
            return saveCustomerSubAuditInfoInput;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    this.ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private string _MasterCustomerId;
    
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
                    this.ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string IndustryCode
        {
            get
            {
                return _IndustryCode;
            }
            set
            {
                if (_IndustryCode != value)
                {
                    this.ReportPropertyChanging("IndustryCode");
                    _IndustryCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("IndustryCode");
                }
            }
        }
        private string _IndustryCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string CompanySizeCode
        {
            get
            {
                return _CompanySizeCode;
            }
            set
            {
                if (_CompanySizeCode != value)
                {
                    this.ReportPropertyChanging("CompanySizeCode");
                    _CompanySizeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CompanySizeCode");
                }
            }
        }
        private string _CompanySizeCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string SicCode
        {
            get
            {
                return _SicCode;
            }
            set
            {
                if (_SicCode != value)
                {
                    this.ReportPropertyChanging("SicCode");
                    _SicCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SicCode");
                }
            }
        }
        private string _SicCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string JobFunctionCode
        {
            get
            {
                return _JobFunctionCode;
            }
            set
            {
                if (_JobFunctionCode != value)
                {
                    this.ReportPropertyChanging("JobFunctionCode");
                    _JobFunctionCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("JobFunctionCode");
                }
            }
        }
        private string _JobFunctionCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string JobTitleCode
        {
            get
            {
                return _JobTitleCode;
            }
            set
            {
                if (_JobTitleCode != value)
                {
                    this.ReportPropertyChanging("JobTitleCode");
                    _JobTitleCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("JobTitleCode");
                }
            }
        }
        private string _JobTitleCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string PersonalInfo
        {
            get
            {
                return _PersonalInfo;
            }
            set
            {
                if (_PersonalInfo != value)
                {
                    this.ReportPropertyChanging("PersonalInfo");
                    _PersonalInfo = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PersonalInfo");
                }
            }
        }
        private string _PersonalInfo;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ResponderName
        {
            get
            {
                return _ResponderName;
            }
            set
            {
                if (_ResponderName != value)
                {
                    this.ReportPropertyChanging("ResponderName");
                    _ResponderName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ResponderName");
                }
            }
        }
        private string _ResponderName;
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="SavedBadge")]
    public class SavedBadge : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        
        /// <summary>
        /// Create a new SavedBadge object.
        /// </summary>
        /// <param name="internalKey">Initial value of InternalKey.</param>
        /// <param name="navigationKey">Initial value of NavigationKey.</param>
        /// <param name="badgeTypeCode">Initial value of BadgeTypeCode.</param>
        /// <param name="fullName">Initial value of FullName.</param>
        /// <param name="firstName">Initial value of FirstName.</param>
        /// <param name="lastName">Initial value of LastName.</param>
        /// <param name="nickName">Initial value of NickName.</param>
        /// <param name="companyName">Initial value of CompanyName.</param>
        /// <param name="jobTitle">Initial value of JobTitle.</param>
        /// <param name="city">Initial value of City.</param>
        /// <param name="state">Initial value of State.</param>
        /// <param name="countryCode">Initial value of CountryCode.</param>
        /// <param name="postalCode">Initial value of PostalCode.</param>
        /// <param name="badgeSequenceNumber">Initial value of BadgeSequenceNumber.</param>
        /// <param name="orderNumber">Initial value of OrderNumber.</param>
        /// <param name="orderLineNumber">Initial value of OrderLineNumber.</param>
        /// <param name="rateCode">Initial value of RateCode.</param>
        /// <param name="paidBadge">Initial value of PaidBadge.</param>
        public static SavedBadge CreateSavedBadge(global::System.String internalKey, global::System.String navigationKey, global::System.String badgeTypeCode, global::System.String fullName, global::System.String firstName, global::System.String lastName, global::System.String nickName, global::System.String companyName, global::System.String jobTitle, global::System.String city, global::System.String state, global::System.String countryCode, global::System.String postalCode, global::System.Int64 badgeSequenceNumber, global::System.String orderNumber, global::System.Int32 orderLineNumber, global::System.String rateCode, global::System.Boolean paidBadge)
        {
            SavedBadge savedBadge = new SavedBadge();
            savedBadge.InternalKey = internalKey;
            savedBadge.NavigationKey = navigationKey;
            savedBadge.BadgeTypeCode = badgeTypeCode;
            savedBadge.FullName = fullName;
            savedBadge.FirstName = firstName;
            savedBadge.LastName = lastName;
            savedBadge.NickName = nickName;
            savedBadge.CompanyName = companyName;
            savedBadge.JobTitle = jobTitle;
            savedBadge.City = city;
            savedBadge.State = state;
            savedBadge.CountryCode = countryCode;
            savedBadge.PostalCode = postalCode;
            savedBadge.BadgeSequenceNumber = badgeSequenceNumber;
            savedBadge.OrderNumber = orderNumber;
            savedBadge.OrderLineNumber = orderLineNumber;
            savedBadge.RateCode = rateCode;
            savedBadge.PaidBadge = paidBadge;
            return savedBadge;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string BadgeTypeCode
        {
            get
            {
                return _BadgeTypeCode;
            }
            set
            {
                if (_BadgeTypeCode != value)
                {
                    this.ReportPropertyChanging("BadgeTypeCode");
                    _BadgeTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("BadgeTypeCode");
                }
            }
        }
        private string _BadgeTypeCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string FullName
        {
            get
            {
                return _FullName;
            }
            set
            {
                if (_FullName != value)
                {
                    this.ReportPropertyChanging("FullName");
                    _FullName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("FullName");
                }
            }
        }
        private string _FullName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string FirstName
        {
            get
            {
                return _FirstName;
            }
            set
            {
                if (_FirstName != value)
                {
                    this.ReportPropertyChanging("FirstName");
                    _FirstName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("FirstName");
                }
            }
        }
        private string _FirstName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string LastName
        {
            get
            {
                return _LastName;
            }
            set
            {
                if (_LastName != value)
                {
                    this.ReportPropertyChanging("LastName");
                    _LastName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("LastName");
                }
            }
        }
        private string _LastName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string NickName
        {
            get
            {
                return _NickName;
            }
            set
            {
                if (_NickName != value)
                {
                    this.ReportPropertyChanging("NickName");
                    _NickName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NickName");
                }
            }
        }
        private string _NickName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string CompanyName
        {
            get
            {
                return _CompanyName;
            }
            set
            {
                if (_CompanyName != value)
                {
                    this.ReportPropertyChanging("CompanyName");
                    _CompanyName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CompanyName");
                }
            }
        }
        private string _CompanyName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string JobTitle
        {
            get
            {
                return _JobTitle;
            }
            set
            {
                if (_JobTitle != value)
                {
                    this.ReportPropertyChanging("JobTitle");
                    _JobTitle = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("JobTitle");
                }
            }
        }
        private string _JobTitle;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string City
        {
            get
            {
                return _City;
            }
            set
            {
                if (_City != value)
                {
                    this.ReportPropertyChanging("City");
                    _City = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("City");
                }
            }
        }
        private string _City;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string State
        {
            get
            {
                return _State;
            }
            set
            {
                if (_State != value)
                {
                    this.ReportPropertyChanging("State");
                    _State = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("State");
                }
            }
        }
        private string _State;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string CountryCode
        {
            get
            {
                return _CountryCode;
            }
            set
            {
                if (_CountryCode != value)
                {
                    this.ReportPropertyChanging("CountryCode");
                    _CountryCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CountryCode");
                }
            }
        }
        private string _CountryCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string PostalCode
        {
            get
            {
                return _PostalCode;
            }
            set
            {
                if (_PostalCode != value)
                {
                    this.ReportPropertyChanging("PostalCode");
                    _PostalCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PostalCode");
                }
            }
        }
        private string _PostalCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> BadgeSequenceNumber
        {
            get
            {
                return _BadgeSequenceNumber;
            }
            set
            {
                if (_BadgeSequenceNumber != value)
                {
                    this.ReportPropertyChanging("BadgeSequenceNumber");
                    _BadgeSequenceNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("BadgeSequenceNumber");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _BadgeSequenceNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                if (_OrderNumber != value)
                {
                    this.ReportPropertyChanging("OrderNumber");
                    _OrderNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrderNumber");
                }
            }
        }
        private string _OrderNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                if (_OrderLineNumber != value)
                {
                    this.ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _OrderLineNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string RateCode
        {
            get
            {
                return _RateCode;
            }
            set
            {
                if (_RateCode != value)
                {
                    this.ReportPropertyChanging("RateCode");
                    _RateCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RateCode");
                }
            }
        }
        private string _RateCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
		[global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> PaidBadge
        {
            get
            {
                return _PaidBadge;
            }
            set
            {
                if (_PaidBadge != value)
                {
                    this.ReportPropertyChanging("PaidBadge");
                    _PaidBadge = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("PaidBadge");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _PaidBadge;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerProductListOutputSavedMeetingBadgesToSavedBadge", "MtgRegCustomerProductListOutput")]
        public MtgRegCustomerProductListOutput SavedMeetingBadges
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputSavedMeetingBadgesToSavedBadge", "MtgRegCustomerProductListOutput").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputSavedMeetingBadgesToSavedBadge", "MtgRegCustomerProductListOutput").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<MtgRegCustomerProductListOutput> SavedMeetingBadgesReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputSavedMeetingBadgesToSavedBadge", "MtgRegCustomerProductListOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerProductListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputSavedMeetingBadgesToSavedBadge", "MtgRegCustomerProductListOutput", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerSessionProductSavedSessionBadgesToSavedBadge", "MtgRegCustomerSessionProduct")]
        public MtgRegCustomerSessionProduct SavedSessionBadges
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductSavedSessionBadgesToSavedBadge", "MtgRegCustomerSessionProduct").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductSavedSessionBadgesToSavedBadge", "MtgRegCustomerSessionProduct").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<MtgRegCustomerSessionProduct> SavedSessionBadgesReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductSavedSessionBadgesToSavedBadge", "MtgRegCustomerSessionProduct");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MtgRegCustomerSessionProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerSessionProductSavedSessionBadgesToSavedBadge", "MtgRegCustomerSessionProduct", value);
                }
            }
        }
    }

    #endregion
    
}

#pragma warning restore 1591

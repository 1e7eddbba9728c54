using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="NewCommitteeMembers")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class NewCommitteeMembers : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new NewCommitteeMembers object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="PositionCode">Initial value of the PositionCode property.</param>
        /// <param name="SubPositionCode">Initial value of the SubPositionCode property.</param>
        /// <param name="ParticipationStatusCode">Initial value of the ParticipationStatusCode property.</param>
        /// <param name="VotingStatusCode">Initial value of the VotingStatusCode property.</param>
        /// <param name="BeginDate">Initial value of the BeginDate property.</param>
        /// <param name="EndDate">Initial value of the EndDate property.</param>
        /// <param name="RepresentsMasterCustomerId">Initial value of the RepresentsMasterCustomerId property.</param>
        /// <param name="RepresentsSubCustomerId">Initial value of the RepresentsSubCustomerId property.</param>
        public static NewCommitteeMembers CreateNewCommitteeMembers(string InternalKey, string NavigationKey, string MasterCustomerId, int SubCustomerId, string PositionCode, string SubPositionCode, string ParticipationStatusCode, string VotingStatusCode, global::System.DateTime BeginDate, global::System.DateTime EndDate, string RepresentsMasterCustomerId, int RepresentsSubCustomerId)
        {
            NewCommitteeMembers newCommitteeMembers = new NewCommitteeMembers();
            newCommitteeMembers.InternalKey = InternalKey;
            newCommitteeMembers.NavigationKey = NavigationKey;
            newCommitteeMembers.MasterCustomerId = MasterCustomerId;
            newCommitteeMembers.SubCustomerId = SubCustomerId;
            newCommitteeMembers.PositionCode = PositionCode;
            newCommitteeMembers.SubPositionCode = SubPositionCode;
            newCommitteeMembers.ParticipationStatusCode = ParticipationStatusCode;
            newCommitteeMembers.VotingStatusCode = VotingStatusCode;
            newCommitteeMembers.BeginDate = BeginDate;
            newCommitteeMembers.EndDate = EndDate;
            newCommitteeMembers.RepresentsMasterCustomerId = RepresentsMasterCustomerId;
            newCommitteeMembers.RepresentsSubCustomerId = RepresentsSubCustomerId;
            return newCommitteeMembers;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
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
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        private string _InternalKey;
        partial void OninternalKeyChanging(string value);
        partial void OninternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private string _NavigationKey;
        partial void OnNavigationKeyChanging(string value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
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
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private string _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(string value);
        partial void OnMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public int SubCustomerId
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
        private int _SubCustomerId;
        partial void OnSubCustomerIdChanging(int value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string PositionCode
        {
            get
            {
                return _PositionCode;
            }
            set
            {
                if (_PositionCode != value)
                {
                    OnPositionCodeChanging(value);
                    ReportPropertyChanging("PositionCode");
                    _PositionCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PositionCode");
                    OnPositionCodeChanged();
                }
            }
        }
        private string _PositionCode;
        partial void OnPositionCodeChanging(string value);
        partial void OnPositionCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string SubPositionCode
        {
            get
            {
                return _SubPositionCode;
            }
            set
            {
                if (_SubPositionCode != value)
                {
                    OnSubPositionCodeChanging(value);
                    ReportPropertyChanging("SubPositionCode");
                    _SubPositionCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubPositionCode");
                    OnSubPositionCodeChanged();
                }
            }
        }
        private string _SubPositionCode;
        partial void OnSubPositionCodeChanging(string value);
        partial void OnSubPositionCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public string ParticipationStatusCode
        {
            get
            {
                return _ParticipationStatusCode;
            }
            set
            {
                if (_ParticipationStatusCode != value)
                {
                    OnParticipationStatusCodeChanging(value);
                    ReportPropertyChanging("ParticipationStatusCode");
                    _ParticipationStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParticipationStatusCode");
                    OnParticipationStatusCodeChanged();
                }
            }
        }
        private string _ParticipationStatusCode;
        partial void OnParticipationStatusCodeChanging(string value);
        partial void OnParticipationStatusCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public string VotingStatusCode
        {
            get
            {
                return _VotingStatusCode;
            }
            set
            {
                if (_VotingStatusCode != value)
                {
                    OnVotingStatusCodeChanging(value);
                    ReportPropertyChanging("VotingStatusCode");
                    _VotingStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("VotingStatusCode");
                    OnVotingStatusCodeChanged();
                }
            }
        }
        private string _VotingStatusCode;
        partial void OnVotingStatusCodeChanging(string value);
        partial void OnVotingStatusCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.DateTime BeginDate
        {
            get
            {
                return _BeginDate;
            }
            set
            {
                if (_BeginDate != value)
                {
                    OnBeginDateChanging(value);
                    ReportPropertyChanging("BeginDate");
                    _BeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BeginDate");
                    OnBeginDateChanged();
                }
            }
        }
        private global::System.DateTime _BeginDate;
        partial void OnBeginDateChanging(global::System.DateTime value);
        partial void OnBeginDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                if (_EndDate != value)
                {
                    OnEndDateChanging(value);
                    ReportPropertyChanging("EndDate");
                    _EndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                    OnEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _EndDate;
        partial void OnEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnEndDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string RepresentsMasterCustomerId
        {
            get
            {
                return _RepresentsMasterCustomerId;
            }
            set
            {
                if (_RepresentsMasterCustomerId != value)
                {
                    OnRepresentsMasterCustomerIdChanging(value);
                    ReportPropertyChanging("RepresentsMasterCustomerId");
                    _RepresentsMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RepresentsMasterCustomerId");
                    OnRepresentsMasterCustomerIdChanged();
                }
            }
        }
        private string _RepresentsMasterCustomerId;
        partial void OnRepresentsMasterCustomerIdChanging(string value);
        partial void OnRepresentsMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<int> RepresentsSubCustomerId
        {
            get
            {
                return _RepresentsSubCustomerId;
            }
            set
            {
                if (_RepresentsSubCustomerId != value)
                {
                    OnRepresentsSubCustomerIdChanging(value);
                    ReportPropertyChanging("RepresentsSubCustomerId");
                    _RepresentsSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RepresentsSubCustomerId");
                    OnRepresentsSubCustomerIdChanged();
                }
            }
        }
        private Nullable<int> _RepresentsSubCustomerId;
        partial void OnRepresentsSubCustomerIdChanging(Nullable<int> value);
        partial void OnRepresentsSubCustomerIdChanged();

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [DataMemberAttribute()]
        [SoapIgnore]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "AddCommitteeMembersInputCommitteeMembersToNewCommitteeMembers", "AddCommitteeMembersInput")]
        public AddCommitteeMembersInput CommitteeMembers
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddCommitteeMembersInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddCommitteeMembersInputCommitteeMembersToNewCommitteeMembers", "AddCommitteeMembersInput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddCommitteeMembersInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddCommitteeMembersInputCommitteeMembersToNewCommitteeMembers", "AddCommitteeMembersInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<AddCommitteeMembersInput> CommitteeMembersReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AddCommitteeMembersInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddCommitteeMembersInputCommitteeMembersToNewCommitteeMembers", "AddCommitteeMembersInput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<AddCommitteeMembersInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.AddCommitteeMembersInputCommitteeMembersToNewCommitteeMembers", "AddCommitteeMembersInput", value);
                }
            }
        }

        #endregion
    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="NewCustomerCreditCardInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class NewCustomerCreditCardInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new NewCustomerCreditCardInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="CreditCardNumber">Initial value of the CreditCardNumber property.</param>
        /// <param name="ExpirationMonth">Initial value of the ExpirationMonth property.</param>
        /// <param name="ExpirationYear">Initial value of the ExpirationYear property.</param>
        /// <param name="Cvv2">Initial value of the Cvv2 property.</param>
        /// <param name="NameOnCard">Initial value of the NameOnCard property.</param>
        /// <param name="BillingAddressStreet">Initial value of the BillingAddressStreet property.</param>
        /// <param name="BillingAddressCity">Initial value of the BillingAddressCity property.</param>
        /// <param name="BillingAddressState">Initial value of the BillingAddressState property.</param>
        /// <param name="BillingAddressPostalCode">Initial value of the BillingAddressPostalCode property.</param>
        /// <param name="BillingAddressCountryCode">Initial value of the BillingAddressCountryCode property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static NewCustomerCreditCardInput CreateNewCustomerCreditCardInput(string InternalKey, string NavigationKey, string MasterCustomerId, int SubCustomerId, string CreditCardNumber, global::System.Int16 ExpirationMonth, global::System.Int16 ExpirationYear, string Cvv2, string NameOnCard, string BillingAddressStreet, string BillingAddressCity, string BillingAddressState, string BillingAddressPostalCode, string BillingAddressCountryCode, string AddedOrModifiedBy)
        {
            NewCustomerCreditCardInput newCustomerCreditCardInput = new NewCustomerCreditCardInput();
            newCustomerCreditCardInput.InternalKey = InternalKey;
            newCustomerCreditCardInput.NavigationKey = NavigationKey;
            newCustomerCreditCardInput.MasterCustomerId = MasterCustomerId;
            newCustomerCreditCardInput.SubCustomerId = SubCustomerId;
            newCustomerCreditCardInput.CreditCardNumber = CreditCardNumber;
            newCustomerCreditCardInput.ExpirationMonth = ExpirationMonth;
            newCustomerCreditCardInput.ExpirationYear = ExpirationYear;
            newCustomerCreditCardInput.Cvv2 = Cvv2;
            newCustomerCreditCardInput.NameOnCard = NameOnCard;
            newCustomerCreditCardInput.BillingAddressStreet = BillingAddressStreet;
            newCustomerCreditCardInput.BillingAddressCity = BillingAddressCity;
            newCustomerCreditCardInput.BillingAddressState = BillingAddressState;
            newCustomerCreditCardInput.BillingAddressPostalCode = BillingAddressPostalCode;
            newCustomerCreditCardInput.BillingAddressCountryCode = BillingAddressCountryCode;
            newCustomerCreditCardInput.AddedOrModifiedBy = AddedOrModifiedBy;
            return newCustomerCreditCardInput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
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
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        private string _InternalKey;
        partial void OninternalKeyChanging(string value);
        partial void OninternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private string _NavigationKey;
        partial void OnNavigationKeyChanging(string value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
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
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private string _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(string value);
        partial void OnMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public int SubCustomerId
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
        private int _SubCustomerId;
        partial void OnSubCustomerIdChanging(int value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public string CreditCardNumber
        {
            get
            {
                return _CreditCardNumber;
            }
            set
            {
                if (_CreditCardNumber != value)
                {
                    OnCreditCardNumberChanging(value);
                    ReportPropertyChanging("CreditCardNumber");
                    _CreditCardNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CreditCardNumber");
                    OnCreditCardNumberChanged();
                }
            }
        }
        private string _CreditCardNumber;
        partial void OnCreditCardNumberChanging(string value);
        partial void OnCreditCardNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int16 ExpirationMonth
        {
            get
            {
                return _ExpirationMonth;
            }
            set
            {
                if (_ExpirationMonth != value)
                {
                    OnExpirationMonthChanging(value);
                    ReportPropertyChanging("ExpirationMonth");
                    _ExpirationMonth = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExpirationMonth");
                    OnExpirationMonthChanged();
                }
            }
        }
        private global::System.Int16 _ExpirationMonth;
        partial void OnExpirationMonthChanging(global::System.Int16 value);
        partial void OnExpirationMonthChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int16 ExpirationYear
        {
            get
            {
                return _ExpirationYear;
            }
            set
            {
                if (_ExpirationYear != value)
                {
                    OnExpirationYearChanging(value);
                    ReportPropertyChanging("ExpirationYear");
                    _ExpirationYear = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExpirationYear");
                    OnExpirationYearChanged();
                }
            }
        }
        private global::System.Int16 _ExpirationYear;
        partial void OnExpirationYearChanging(global::System.Int16 value);
        partial void OnExpirationYearChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string Cvv2
        {
            get
            {
                return _Cvv2;
            }
            set
            {
                if (_Cvv2 != value)
                {
                    OnCvv2Changing(value);
                    ReportPropertyChanging("Cvv2");
                    _Cvv2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Cvv2");
                    OnCvv2Changed();
                }
            }
        }
        private string _Cvv2;
        partial void OnCvv2Changing(string value);
        partial void OnCvv2Changed();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string NameOnCard
        {
            get
            {
                return _NameOnCard;
            }
            set
            {
                if (_NameOnCard != value)
                {
                    OnNameOnCardChanging(value);
                    ReportPropertyChanging("NameOnCard");
                    _NameOnCard = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NameOnCard");
                    OnNameOnCardChanged();
                }
            }
        }
        private string _NameOnCard;
        partial void OnNameOnCardChanging(string value);
        partial void OnNameOnCardChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string BillingAddressStreet
        {
            get
            {
                return _BillingAddressStreet;
            }
            set
            {
                if (_BillingAddressStreet != value)
                {
                    OnBillingAddressStreetChanging(value);
                    ReportPropertyChanging("BillingAddressStreet");
                    _BillingAddressStreet = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressStreet");
                    OnBillingAddressStreetChanged();
                }
            }
        }
        private string _BillingAddressStreet;
        partial void OnBillingAddressStreetChanging(string value);
        partial void OnBillingAddressStreetChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string BillingAddressCity
        {
            get
            {
                return _BillingAddressCity;
            }
            set
            {
                if (_BillingAddressCity != value)
                {
                    OnBillingAddressCityChanging(value);
                    ReportPropertyChanging("BillingAddressCity");
                    _BillingAddressCity = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressCity");
                    OnBillingAddressCityChanged();
                }
            }
        }
        private string _BillingAddressCity;
        partial void OnBillingAddressCityChanging(string value);
        partial void OnBillingAddressCityChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string BillingAddressState
        {
            get
            {
                return _BillingAddressState;
            }
            set
            {
                if (_BillingAddressState != value)
                {
                    OnBillingAddressStateChanging(value);
                    ReportPropertyChanging("BillingAddressState");
                    _BillingAddressState = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressState");
                    OnBillingAddressStateChanged();
                }
            }
        }
        private string _BillingAddressState;
        partial void OnBillingAddressStateChanging(string value);
        partial void OnBillingAddressStateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string BillingAddressPostalCode
        {
            get
            {
                return _BillingAddressPostalCode;
            }
            set
            {
                if (_BillingAddressPostalCode != value)
                {
                    OnBillingAddressPostalCodeChanging(value);
                    ReportPropertyChanging("BillingAddressPostalCode");
                    _BillingAddressPostalCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressPostalCode");
                    OnBillingAddressPostalCodeChanged();
                }
            }
        }
        private string _BillingAddressPostalCode;
        partial void OnBillingAddressPostalCodeChanging(string value);
        partial void OnBillingAddressPostalCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string BillingAddressCountryCode
        {
            get
            {
                return _BillingAddressCountryCode;
            }
            set
            {
                if (_BillingAddressCountryCode != value)
                {
                    OnBillingAddressCountryCodeChanging(value);
                    ReportPropertyChanging("BillingAddressCountryCode");
                    _BillingAddressCountryCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillingAddressCountryCode");
                    OnBillingAddressCountryCodeChanged();
                }
            }
        }
        private string _BillingAddressCountryCode;
        partial void OnBillingAddressCountryCodeChanging(string value);
        partial void OnBillingAddressCountryCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string AddedOrModifiedBy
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
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                    OnAddedOrModifiedByChanged();
                }
            }
        }
        private string _AddedOrModifiedBy;
        partial void OnAddedOrModifiedByChanging(string value);
        partial void OnAddedOrModifiedByChanged();

        #endregion

    }

    #endregion

    
}

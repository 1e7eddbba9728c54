namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileContactActivityDetail")]
    public partial class MobileContactActivityDetail : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileContactActivityDetail object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="ActivityId">Initial value of the ActivityId property.</param>
        /// <param name="ActivityDate">Initial value of the ActivityDate property.</param>
        /// <param name="ActivityText">Initial value of the ActivityText property.</param>
        /// <param name="CallTypeCode">Initial value of the CallTypeCode property.</param>
        /// <param name="StaffUserId">Initial value of the StaffUserId property.</param>
        /// <param name="PersonContacted">Initial value of the PersonContacted property.</param>
        /// <param name="KeyCode">Initial value of the KeyCode property.</param>
        /// <param name="MarketCode">Initial value of the MarketCode property.</param>
        /// <param name="ListCode">Initial value of the ListCode property.</param>
        /// <param name="ResolvedFlag">Initial value of the ResolvedFlag property.</param>
        /// <param name="ResolvedDate">Initial value of the ResolvedDate property.</param>
        /// <param name="Topic">Initial value of the Topic property.</param>
        /// <param name="Subject">Initial value of the Subject property.</param>
        /// <param name="PrivateFlag">Initial value of the PrivateFlag property.</param>
        /// <param name="OrgId">Initial value of the OrgId property.</param>
        /// <param name="OrgUnitId">Initial value of the OrgUnitId property.</param>
        /// <param name="ParentActivityId">Initial value of the ParentActivityId property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static MobileContactActivityDetail CreateMobileContactActivityDetail(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.Int64 ActivityId, global::System.String ActivityDate, global::System.String ActivityText, global::System.String CallTypeCode, global::System.String StaffUserId, global::System.String PersonContacted, global::System.String KeyCode, global::System.String MarketCode, global::System.String ListCode, global::System.String ResolvedFlag, global::System.DateTime ResolvedDate, global::System.String Topic, global::System.String Subject, global::System.String PrivateFlag, global::System.String OrgId, global::System.String OrgUnitId, global::System.Int64 ParentActivityId, global::System.String AddedOrModifiedBy)
        {
            MobileContactActivityDetail mobileContactActivityDetail = new MobileContactActivityDetail();
            mobileContactActivityDetail.InternalKey = InternalKey;
            mobileContactActivityDetail.NavigationKey = NavigationKey;
            mobileContactActivityDetail.MasterCustomerId = MasterCustomerId;
            mobileContactActivityDetail.SubCustomerId = SubCustomerId;
            mobileContactActivityDetail.ActivityId = ActivityId;
            mobileContactActivityDetail.ActivityDate = ActivityDate;
            mobileContactActivityDetail.ActivityText = ActivityText;
            mobileContactActivityDetail.CallTypeCode = CallTypeCode;
            mobileContactActivityDetail.StaffUserId = StaffUserId;
            mobileContactActivityDetail.PersonContacted = PersonContacted;
            mobileContactActivityDetail.KeyCode = KeyCode;
            mobileContactActivityDetail.MarketCode = MarketCode;
            mobileContactActivityDetail.ListCode = ListCode;
            mobileContactActivityDetail.ResolvedFlag = ResolvedFlag;
            mobileContactActivityDetail.ResolvedDate = ResolvedDate;
            mobileContactActivityDetail.Topic = Topic;
            mobileContactActivityDetail.Subject = Subject;
            mobileContactActivityDetail.PrivateFlag = PrivateFlag;
            mobileContactActivityDetail.OrgId = OrgId;
            mobileContactActivityDetail.OrgUnitId = OrgUnitId;
            mobileContactActivityDetail.ParentActivityId = ParentActivityId;
            mobileContactActivityDetail.AddedOrModifiedBy = AddedOrModifiedBy;
            return mobileContactActivityDetail;
        }
        #endregion
        #region Primitive Properties
    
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
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> ActivityId
        {
            get
            {
                return _ActivityId;
            }
            set
            {
                if (_ActivityId != value)
                {
                    OnActivityIdChanging(value);
                    ReportPropertyChanging("ActivityId");
                    _ActivityId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActivityId");
                    OnActivityIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ActivityId;
        partial void OnActivityIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnActivityIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ActivityDate
        {
            get
            {
                return _ActivityDate;
            }
            set
            {
                if (_ActivityDate != value)
                {
                    OnActivityDateChanging(value);
                    ReportPropertyChanging("ActivityDate");
                    _ActivityDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ActivityDate");
                    OnActivityDateChanged();
                }
            }
        }
        private global::System.String _ActivityDate;
        partial void OnActivityDateChanging(global::System.String value);
        partial void OnActivityDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ActivityText
        {
            get
            {
                return _ActivityText;
            }
            set
            {
                if (_ActivityText != value)
                {
                    OnActivityTextChanging(value);
                    ReportPropertyChanging("ActivityText");
                    _ActivityText = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ActivityText");
                    OnActivityTextChanged();
                }
            }
        }
        private global::System.String _ActivityText;
        partial void OnActivityTextChanging(global::System.String value);
        partial void OnActivityTextChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CallTypeCode
        {
            get
            {
                return _CallTypeCode;
            }
            set
            {
                if (_CallTypeCode != value)
                {
                    OnCallTypeCodeChanging(value);
                    ReportPropertyChanging("CallTypeCode");
                    _CallTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CallTypeCode");
                    OnCallTypeCodeChanged();
                }
            }
        }
        private global::System.String _CallTypeCode;
        partial void OnCallTypeCodeChanging(global::System.String value);
        partial void OnCallTypeCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String StaffUserId
        {
            get
            {
                return _StaffUserId;
            }
            set
            {
                if (_StaffUserId != value)
                {
                    OnStaffUserIdChanging(value);
                    ReportPropertyChanging("StaffUserId");
                    _StaffUserId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StaffUserId");
                    OnStaffUserIdChanged();
                }
            }
        }
        private global::System.String _StaffUserId;
        partial void OnStaffUserIdChanging(global::System.String value);
        partial void OnStaffUserIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String PersonContacted
        {
            get
            {
                return _PersonContacted;
            }
            set
            {
                if (_PersonContacted != value)
                {
                    OnPersonContactedChanging(value);
                    ReportPropertyChanging("PersonContacted");
                    _PersonContacted = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PersonContacted");
                    OnPersonContactedChanged();
                }
            }
        }
        private global::System.String _PersonContacted;
        partial void OnPersonContactedChanging(global::System.String value);
        partial void OnPersonContactedChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String KeyCode
        {
            get
            {
                return _KeyCode;
            }
            set
            {
                if (_KeyCode != value)
                {
                    OnKeyCodeChanging(value);
                    ReportPropertyChanging("KeyCode");
                    _KeyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("KeyCode");
                    OnKeyCodeChanged();
                }
            }
        }
        private global::System.String _KeyCode;
        partial void OnKeyCodeChanging(global::System.String value);
        partial void OnKeyCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MarketCode
        {
            get
            {
                return _MarketCode;
            }
            set
            {
                if (_MarketCode != value)
                {
                    OnMarketCodeChanging(value);
                    ReportPropertyChanging("MarketCode");
                    _MarketCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MarketCode");
                    OnMarketCodeChanged();
                }
            }
        }
        private global::System.String _MarketCode;
        partial void OnMarketCodeChanging(global::System.String value);
        partial void OnMarketCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ListCode
        {
            get
            {
                return _ListCode;
            }
            set
            {
                if (_ListCode != value)
                {
                    OnListCodeChanging(value);
                    ReportPropertyChanging("ListCode");
                    _ListCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ListCode");
                    OnListCodeChanged();
                }
            }
        }
        private global::System.String _ListCode;
        partial void OnListCodeChanging(global::System.String value);
        partial void OnListCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ResolvedFlag
        {
            get
            {
                return _ResolvedFlag;
            }
            set
            {
                if (_ResolvedFlag != value)
                {
                    OnResolvedFlagChanging(value);
                    ReportPropertyChanging("ResolvedFlag");
                    _ResolvedFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ResolvedFlag");
                    OnResolvedFlagChanged();
                }
            }
        }
        private global::System.String _ResolvedFlag;
        partial void OnResolvedFlagChanging(global::System.String value);
        partial void OnResolvedFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> ResolvedDate
        {
            get
            {
                return _ResolvedDate;
            }
            set
            {
                if (_ResolvedDate != value)
                {
                    OnResolvedDateChanging(value);
                    ReportPropertyChanging("ResolvedDate");
                    _ResolvedDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ResolvedDate");
                    OnResolvedDateChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _ResolvedDate;
        partial void OnResolvedDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnResolvedDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Topic
        {
            get
            {
                return _Topic;
            }
            set
            {
                if (_Topic != value)
                {
                    OnTopicChanging(value);
                    ReportPropertyChanging("Topic");
                    _Topic = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Topic");
                    OnTopicChanged();
                }
            }
        }
        private global::System.String _Topic;
        partial void OnTopicChanging(global::System.String value);
        partial void OnTopicChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Subject
        {
            get
            {
                return _Subject;
            }
            set
            {
                if (_Subject != value)
                {
                    OnSubjectChanging(value);
                    ReportPropertyChanging("Subject");
                    _Subject = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subject");
                    OnSubjectChanged();
                }
            }
        }
        private global::System.String _Subject;
        partial void OnSubjectChanging(global::System.String value);
        partial void OnSubjectChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String PrivateFlag
        {
            get
            {
                return _PrivateFlag;
            }
            set
            {
                if (_PrivateFlag != value)
                {
                    OnPrivateFlagChanging(value);
                    ReportPropertyChanging("PrivateFlag");
                    _PrivateFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrivateFlag");
                    OnPrivateFlagChanged();
                }
            }
        }
        private global::System.String _PrivateFlag;
        partial void OnPrivateFlagChanging(global::System.String value);
        partial void OnPrivateFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrgId
        {
            get
            {
                return _OrgId;
            }
            set
            {
                if (_OrgId != value)
                {
                    OnOrgIdChanging(value);
                    ReportPropertyChanging("OrgId");
                    _OrgId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgId");
                    OnOrgIdChanged();
                }
            }
        }
        private global::System.String _OrgId;
        partial void OnOrgIdChanging(global::System.String value);
        partial void OnOrgIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrgUnitId
        {
            get
            {
                return _OrgUnitId;
            }
            set
            {
                if (_OrgUnitId != value)
                {
                    OnOrgUnitIdChanging(value);
                    ReportPropertyChanging("OrgUnitId");
                    _OrgUnitId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgUnitId");
                    OnOrgUnitIdChanged();
                }
            }
        }
        private global::System.String _OrgUnitId;
        partial void OnOrgUnitIdChanging(global::System.String value);
        partial void OnOrgUnitIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> ParentActivityId
        {
            get
            {
                return _ParentActivityId;
            }
            set
            {
                if (_ParentActivityId != value)
                {
                    OnParentActivityIdChanging(value);
                    ReportPropertyChanging("ParentActivityId");
                    _ParentActivityId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ParentActivityId");
                    OnParentActivityIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ParentActivityId;
        partial void OnParentActivityIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnParentActivityIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetContactItemDetailOutputContactDetailToMobileContactActivityDetail", "MobileGetContactItemDetailOutput")]
        public MobileGetContactItemDetailOutput ContactDetail
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetContactItemDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetContactItemDetailOutputContactDetailToMobileContactActivityDetail", "MobileGetContactItemDetailOutput").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetContactItemDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetContactItemDetailOutputContactDetailToMobileContactActivityDetail", "MobileGetContactItemDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<MobileGetContactItemDetailOutput> ContactDetailReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetContactItemDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetContactItemDetailOutputContactDetailToMobileContactActivityDetail", "MobileGetContactItemDetailOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetContactItemDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetContactItemDetailOutputContactDetailToMobileContactActivityDetail", "MobileGetContactItemDetailOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetContactItemDetailOutputFollowupToMobileContactActivityDetail", "MobileGetContactItemDetailOutput")]
        public MobileGetContactItemDetailOutput Followup
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetContactItemDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetContactItemDetailOutputFollowupToMobileContactActivityDetail", "MobileGetContactItemDetailOutput").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetContactItemDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetContactItemDetailOutputFollowupToMobileContactActivityDetail", "MobileGetContactItemDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<MobileGetContactItemDetailOutput> FollowupReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetContactItemDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetContactItemDetailOutputFollowupToMobileContactActivityDetail", "MobileGetContactItemDetailOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetContactItemDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetContactItemDetailOutputFollowupToMobileContactActivityDetail", "MobileGetContactItemDetailOutput", value);
                }
            }
        }

        #endregion

    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileCoords")]
    public partial class MobileCoords : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileCoords object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Cords">Initial value of the Cords property.</param>
        public static MobileCoords CreateMobileCoords(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Cords)
        {
            MobileCoords mobileCoords = new MobileCoords();
            mobileCoords.InternalKey = InternalKey;
            mobileCoords.NavigationKey = NavigationKey;
            mobileCoords.Cords = Cords;
            return mobileCoords;
        }
        #endregion
        #region Primitive Properties
    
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Cords
        {
            get
            {
                return _Cords;
            }
            set
            {
                if (_Cords != value)
                {
                    OnCordsChanging(value);
                    ReportPropertyChanging("Cords");
                    _Cords = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Cords");
                    OnCordsChanged();
                }
            }
        }
        private global::System.String _Cords;
        partial void OnCordsChanging(global::System.String value);
        partial void OnCordsChanged();

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileFloorPlanCoordsToMobileCoords", "MobileFloorPlan")]
        public MobileFloorPlan Coords
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFloorPlan>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFloorPlanCoordsToMobileCoords", "MobileFloorPlan").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFloorPlan>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFloorPlanCoordsToMobileCoords", "MobileFloorPlan").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<MobileFloorPlan> CoordsReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFloorPlan>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFloorPlanCoordsToMobileCoords", "MobileFloorPlan");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileFloorPlan>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFloorPlanCoordsToMobileCoords", "MobileFloorPlan", value);
                }
            }
        }

        #endregion

    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileDeleteAddressInput")]
    public partial class MobileDeleteAddressInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileDeleteAddressInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="AddressId">Initial value of the AddressId property.</param>
        /// <param name="AddressType">Initial value of the AddressType property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static MobileDeleteAddressInput CreateMobileDeleteAddressInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerID, global::System.Int32 SubCustomerID, global::System.Int64 AddressId, global::System.String AddressType, global::System.String AddedOrModifiedBy)
        {
            MobileDeleteAddressInput mobileDeleteAddressInput = new MobileDeleteAddressInput();
            mobileDeleteAddressInput.InternalKey = InternalKey;
            mobileDeleteAddressInput.NavigationKey = NavigationKey;
            mobileDeleteAddressInput.MasterCustomerID = MasterCustomerID;
            mobileDeleteAddressInput.SubCustomerID = SubCustomerID;
            mobileDeleteAddressInput.AddressId = AddressId;
            mobileDeleteAddressInput.AddressType = AddressType;
            mobileDeleteAddressInput.AddedOrModifiedBy = AddedOrModifiedBy;
            return mobileDeleteAddressInput;
        }
        #endregion
        #region Primitive Properties
    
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MasterCustomerID
        {
            get
            {
                return _MasterCustomerID;
            }
            set
            {
                if (_MasterCustomerID != value)
                {
                    OnMasterCustomerIDChanging(value);
                    ReportPropertyChanging("MasterCustomerID");
                    _MasterCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                    OnMasterCustomerIDChanged();
                }
            }
        }
        private global::System.String _MasterCustomerID;
        partial void OnMasterCustomerIDChanging(global::System.String value);
        partial void OnMasterCustomerIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                if (_SubCustomerID != value)
                {
                    OnSubCustomerIDChanging(value);
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                    OnSubCustomerIDChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerID;
        partial void OnSubCustomerIDChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnSubCustomerIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> AddressId
        {
            get
            {
                return _AddressId;
            }
            set
            {
                if (_AddressId != value)
                {
                    OnAddressIdChanging(value);
                    ReportPropertyChanging("AddressId");
                    _AddressId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddressId");
                    OnAddressIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _AddressId;
        partial void OnAddressIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnAddressIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AddressType
        {
            get
            {
                return _AddressType;
            }
            set
            {
                if (_AddressType != value)
                {
                    OnAddressTypeChanging(value);
                    ReportPropertyChanging("AddressType");
                    _AddressType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddressType");
                    OnAddressTypeChanged();
                }
            }
        }
        private global::System.String _AddressType;
        partial void OnAddressTypeChanging(global::System.String value);
        partial void OnAddressTypeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CustomerAddressesInputAddressesToMobileDeleteAddressInput", "CustomerAddressesInput")]
        public CustomerAddressesInput Addresses
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CustomerAddressesInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerAddressesInputAddressesToMobileDeleteAddressInput", "CustomerAddressesInput").Value;
            }
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CustomerAddressesInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerAddressesInputAddressesToMobileDeleteAddressInput", "CustomerAddressesInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<CustomerAddressesInput> AddressesReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CustomerAddressesInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerAddressesInputAddressesToMobileDeleteAddressInput", "CustomerAddressesInput");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CustomerAddressesInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CustomerAddressesInputAddressesToMobileDeleteAddressInput", "CustomerAddressesInput", value);
                }
            }
        }

        #endregion

    }

    #endregion

    
}

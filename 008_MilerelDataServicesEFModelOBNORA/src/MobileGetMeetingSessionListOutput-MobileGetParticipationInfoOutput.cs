namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetMeetingSessionListOutput")]
    public class MobileGetMeetingSessionListOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetMeetingSessionListOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="noDataFound">Initial value of the NoDataFound property.</param>
        /// <param name="accessDateTime">Initial value of the AccessDateTime property.</param>
        /// <param name="strAccessDateTime">Initial value of the strAccessDateTime property.</param>
        /// <param name="startIndex">Initial value of the StartIndex property.</param>
        /// <param name="pageSize">Initial value of the PageSize property.</param>
        /// <param name="totalResults">Initial value of the TotalResults property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetMeetingSessionListOutput CreateMobileGetMeetingSessionListOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean noDataFound, global::System.DateTime accessDateTime, global::System.String strAccessDateTime, global::System.Int32 startIndex, global::System.Int32 pageSize, global::System.Int32 totalResults, global::System.Boolean operationResult)
        {
            MobileGetMeetingSessionListOutput mobileGetMeetingSessionListOutput = new MobileGetMeetingSessionListOutput();
            mobileGetMeetingSessionListOutput.InternalKey = internalKey;
            mobileGetMeetingSessionListOutput.NavigationKey = navigationKey;
            mobileGetMeetingSessionListOutput.NoDataFound = noDataFound;
            mobileGetMeetingSessionListOutput.AccessDateTime = accessDateTime;
            mobileGetMeetingSessionListOutput.strAccessDateTime = strAccessDateTime;
            mobileGetMeetingSessionListOutput.StartIndex = startIndex;
            mobileGetMeetingSessionListOutput.PageSize = pageSize;
            mobileGetMeetingSessionListOutput.TotalResults = totalResults;
            mobileGetMeetingSessionListOutput.operationResult = operationResult;
            return mobileGetMeetingSessionListOutput;
        }

        #endregion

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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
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
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> NoDataFound
        {
            get
            {
                return _NoDataFound;
            }
            set
            {
                if (_NoDataFound != value)
                {
                    ReportPropertyChanging("NoDataFound");
                    _NoDataFound = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NoDataFound");
                }
            }
        }
        private Nullable<global::System.Boolean> _NoDataFound;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> AccessDateTime
        {
            get
            {
                return _AccessDateTime;
            }
            set
            {
                if (_AccessDateTime != value)
                {
                    ReportPropertyChanging("AccessDateTime");
                    _AccessDateTime = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AccessDateTime");
                }
            }
        }
        private Nullable<global::System.DateTime> _AccessDateTime;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String strAccessDateTime
        {
            get
            {
                return _strAccessDateTime;
            }
            set
            {
                if (_strAccessDateTime != value)
                {
                    ReportPropertyChanging("strAccessDateTime");
                    _strAccessDateTime = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("strAccessDateTime");
                }
            }
        }
        private global::System.String _strAccessDateTime;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> StartIndex
        {
            get
            {
                return _StartIndex;
            }
            set
            {
                if (_StartIndex != value)
                {
                    ReportPropertyChanging("StartIndex");
                    _StartIndex = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                }
            }
        }
        private Nullable<global::System.Int32> _StartIndex;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> PageSize
        {
            get
            {
                return _PageSize;
            }
            set
            {
                if (_PageSize != value)
                {
                    ReportPropertyChanging("PageSize");
                    _PageSize = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageSize");
                }
            }
        }
        private Nullable<global::System.Int32> _PageSize;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> TotalResults
        {
            get
            {
                return _TotalResults;
            }
            set
            {
                if (_TotalResults != value)
                {
                    ReportPropertyChanging("TotalResults");
                    _TotalResults = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalResults");
                }
            }
        }
        private Nullable<global::System.Int32> _TotalResults;
    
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
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;

        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("SessionList")]
        [XmlArrayItem(ElementName="MobileMeetingSession", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSession))]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetMeetingSessionListOutputSessionListToMobileMeetingSession", "MobileMeetingSession")]
        [SoapIgnore]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSession> SessionList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetMeetingSessionListOutputSessionListToMobileMeetingSession", "MobileMeetingSession");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetMeetingSessionListOutputSessionListToMobileMeetingSession", "MobileMeetingSession", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("SessionDates")]
        [XmlArrayItem(ElementName="SessionDateList", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.SessionDateList))]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetMeetingSessionListOutputSessionDatesToSessionDateList", "SessionDateList")]
        [SoapIgnore]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.SessionDateList> SessionDates
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.SessionDateList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetMeetingSessionListOutputSessionDatesToSessionDateList", "SessionDateList");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.SessionDateList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetMeetingSessionListOutputSessionDatesToSessionDateList", "SessionDateList", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetNotificationMessagesInput")]
    public class MobileGetNotificationMessagesInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetNotificationMessagesInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="masterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="subCustomerID">Initial value of the SubCustomerID property.</param>
        public static MobileGetNotificationMessagesInput CreateMobileGetNotificationMessagesInput(global::System.String internalKey, global::System.String navigationKey, global::System.String masterCustomerID, global::System.Int32 subCustomerID)
        {
            MobileGetNotificationMessagesInput mobileGetNotificationMessagesInput = new MobileGetNotificationMessagesInput();
            mobileGetNotificationMessagesInput.InternalKey = internalKey;
            mobileGetNotificationMessagesInput.NavigationKey = navigationKey;
            mobileGetNotificationMessagesInput.MasterCustomerID = masterCustomerID;
            mobileGetNotificationMessagesInput.SubCustomerID = subCustomerID;
            return mobileGetNotificationMessagesInput;
        }

        #endregion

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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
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
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("MasterCustomerID");
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private global::System.String _MasterCustomerID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerID;

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetNotificationMessagesOutput")]
    public class MobileGetNotificationMessagesOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetNotificationMessagesOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="noDataFound">Initial value of the NoDataFound property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetNotificationMessagesOutput CreateMobileGetNotificationMessagesOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean noDataFound, global::System.Boolean operationResult)
        {
            MobileGetNotificationMessagesOutput mobileGetNotificationMessagesOutput = new MobileGetNotificationMessagesOutput();
            mobileGetNotificationMessagesOutput.InternalKey = internalKey;
            mobileGetNotificationMessagesOutput.NavigationKey = navigationKey;
            mobileGetNotificationMessagesOutput.NoDataFound = noDataFound;
            mobileGetNotificationMessagesOutput.operationResult = operationResult;
            return mobileGetNotificationMessagesOutput;
        }

        #endregion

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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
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
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> NoDataFound
        {
            get
            {
                return _NoDataFound;
            }
            set
            {
                if (_NoDataFound != value)
                {
                    ReportPropertyChanging("NoDataFound");
                    _NoDataFound = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NoDataFound");
                }
            }
        }
        private Nullable<global::System.Boolean> _NoDataFound;
    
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
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;

        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("NotificationList")]
        [XmlArrayItem(ElementName="MobileMessage", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMessage))]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetNotificationMessagesOutputNotificationListToMobileMessage", "MobileMessage")]
        [SoapIgnore]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMessage> NotificationList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMessage>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetNotificationMessagesOutputNotificationListToMobileMessage", "MobileMessage");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMessage>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetNotificationMessagesOutputNotificationListToMobileMessage", "MobileMessage", value);
                }
            }
        }

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetParticipationInfoInput")]
    public class MobileGetParticipationInfoInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetParticipationInfoInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="masterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="subCustomerID">Initial value of the SubCustomerID property.</param>
        public static MobileGetParticipationInfoInput CreateMobileGetParticipationInfoInput(global::System.String internalKey, global::System.String navigationKey, global::System.String masterCustomerID, global::System.Int32 subCustomerID)
        {
            MobileGetParticipationInfoInput mobileGetParticipationInfoInput = new MobileGetParticipationInfoInput();
            mobileGetParticipationInfoInput.InternalKey = internalKey;
            mobileGetParticipationInfoInput.NavigationKey = navigationKey;
            mobileGetParticipationInfoInput.MasterCustomerID = masterCustomerID;
            mobileGetParticipationInfoInput.SubCustomerID = subCustomerID;
            return mobileGetParticipationInfoInput;
        }

        #endregion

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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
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
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("MasterCustomerID");
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private global::System.String _MasterCustomerID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerID;

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetParticipationInfoOutput")]
    public class MobileGetParticipationInfoOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetParticipationInfoOutput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetParticipationInfoOutput CreateMobileGetParticipationInfoOutput(global::System.String internalKey, global::System.String navigationKey, global::System.Boolean operationResult)
        {
            MobileGetParticipationInfoOutput mobileGetParticipationInfoOutput = new MobileGetParticipationInfoOutput();
            mobileGetParticipationInfoOutput.InternalKey = internalKey;
            mobileGetParticipationInfoOutput.NavigationKey = navigationKey;
            mobileGetParticipationInfoOutput.operationResult = operationResult;
            return mobileGetParticipationInfoOutput;
        }

        #endregion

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
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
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
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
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
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;

        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("CommitteeList")]
        [XmlArrayItem(ElementName="MobileCommittee", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCommittee))]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetParticipationInfoOutputCommitteeListToMobileCommittee", "MobileCommittee")]
        [SoapIgnore]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCommittee> CommitteeList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCommittee>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetParticipationInfoOutputCommitteeListToMobileCommittee", "MobileCommittee");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCommittee>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetParticipationInfoOutputCommitteeListToMobileCommittee", "MobileCommittee", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("PastCommitteeList")]
        [XmlArrayItem(ElementName="MobileCommittee", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCommittee))]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetParticipationInfoOutputPastCommitteeListToMobileCommittee", "MobileCommittee")]
        [SoapIgnore]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCommittee> PastCommitteeList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCommittee>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetParticipationInfoOutputPastCommitteeListToMobileCommittee", "MobileCommittee");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCommittee>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetParticipationInfoOutputPastCommitteeListToMobileCommittee", "MobileCommittee", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("MembershipList")]
        [XmlArrayItem(ElementName="MobileMembership", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMembership))]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetParticipationInfoOutputMembershipListToMobileMembership", "MobileMembership")]
        [SoapIgnore]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMembership> MembershipList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMembership>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetParticipationInfoOutputMembershipListToMobileMembership", "MobileMembership");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMembership>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetParticipationInfoOutputMembershipListToMobileMembership", "MobileMembership", value);
                }
            }
        }

        #endregion

    }

}

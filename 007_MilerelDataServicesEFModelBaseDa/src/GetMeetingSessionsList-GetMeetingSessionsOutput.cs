using System;
using System.Data.Objects.DataClasses;
using System.ComponentModel;
using System.Runtime.Serialization;
using System.Xml.Serialization;
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMeetingSessionsList")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class GetMeetingSessionsList : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMeetingSessionsList object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="SessionStartDateTime">Initial value of the SessionStartDateTime property.</param>
        /// <param name="SessionEndDateTime">Initial value of the SessionEndDateTime property.</param>
        /// <param name="SessionTrack">Initial value of the SessionTrack property.</param>
        /// <param name="SessionLocation">Initial value of the SessionLocation property.</param>
        /// <param name="SessionLocationDescription">Initial value of the SessionLocationDescription property.</param>
        /// <param name="MembersOnly">Initial value of the MembersOnly property.</param>
        /// <param name="SoldOut">Initial value of the SoldOut property.</param>
        /// <param name="Cancelled">Initial value of the Cancelled property.</param>
        /// <param name="AvailableForWaitList">Initial value of the AvailableForWaitList property.</param>
        /// <param name="SessionName">Initial value of the SessionName property.</param>
        /// <param name="SessionStartEndTime">Initial value of the SessionStartEndTime property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="WaitListRemaining">Initial value of the WaitListRemaining property.</param>
        /// <param name="SessionPresenters">Initial value of the SessionPresenters property.</param>
        /// <param name="CreateSessionDetailPage">Initial value of the CreateSessionDetailPage property.</param>
        /// <param name="SearchTags">Initial value of the SearchTags property.</param>
        /// <param name="RegistrationOpenDate">Initial value of the RegistrationOpenDate property.</param>
        /// <param name="RegistrationCloseDate">Initial value of the RegistrationCloseDate property.</param>
        /// <param name="PageURLMask">Initial value of the PageURLMask property.</param>
        /// <param name="MeetingId">Initial value of the MeetingId property.</param>
        public static GetMeetingSessionsList CreateGetMeetingSessionsList(global::System.String InternalKey, global::System.String NavigationKey, global::System.DateTime SessionStartDateTime, global::System.DateTime SessionEndDateTime, global::System.String SessionTrack, global::System.String SessionLocation, global::System.String SessionLocationDescription, global::System.Boolean MembersOnly, global::System.Boolean SoldOut, global::System.Boolean Cancelled, global::System.Boolean AvailableForWaitList, global::System.String SessionName, global::System.String SessionStartEndTime, global::System.Int64 ProductId, global::System.Int32 WaitListRemaining, global::System.String SessionPresenters, global::System.Boolean CreateSessionDetailPage, global::System.String SearchTags, global::System.DateTime RegistrationOpenDate, global::System.DateTime RegistrationCloseDate, global::System.String PageURLMask, global::System.Int64 MeetingId)
        {
            GetMeetingSessionsList getMeetingSessionsList = new GetMeetingSessionsList();
            getMeetingSessionsList.InternalKey = InternalKey;
            getMeetingSessionsList.NavigationKey = NavigationKey;
            getMeetingSessionsList.SessionStartDateTime = SessionStartDateTime;
            getMeetingSessionsList.SessionEndDateTime = SessionEndDateTime;
            getMeetingSessionsList.SessionTrack = SessionTrack;
            getMeetingSessionsList.SessionLocation = SessionLocation;
            getMeetingSessionsList.SessionLocationDescription = SessionLocationDescription;
            getMeetingSessionsList.MembersOnly = MembersOnly;
            getMeetingSessionsList.SoldOut = SoldOut;
            getMeetingSessionsList.Cancelled = Cancelled;
            getMeetingSessionsList.AvailableForWaitList = AvailableForWaitList;
            getMeetingSessionsList.SessionName = SessionName;
            getMeetingSessionsList.SessionStartEndTime = SessionStartEndTime;
            getMeetingSessionsList.ProductId = ProductId;
            getMeetingSessionsList.WaitListRemaining = WaitListRemaining;
            getMeetingSessionsList.SessionPresenters = SessionPresenters;
            getMeetingSessionsList.CreateSessionDetailPage = CreateSessionDetailPage;
            getMeetingSessionsList.SearchTags = SearchTags;
            getMeetingSessionsList.RegistrationOpenDate = RegistrationOpenDate;
            getMeetingSessionsList.RegistrationCloseDate = RegistrationCloseDate;
            getMeetingSessionsList.PageURLMask = PageURLMask;
            getMeetingSessionsList.MeetingId = MeetingId;
            return getMeetingSessionsList;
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> SessionStartDateTime
        {
            get
            {
                return _SessionStartDateTime;
            }
            set
            {
                if (_SessionStartDateTime != value)
                {
                    OnSessionStartDateTimeChanging(value);
                    ReportPropertyChanging("SessionStartDateTime");
                    _SessionStartDateTime = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SessionStartDateTime");
                    OnSessionStartDateTimeChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _SessionStartDateTime;
        partial void OnSessionStartDateTimeChanging(Nullable<global::System.DateTime> value);
        partial void OnSessionStartDateTimeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> SessionEndDateTime
        {
            get
            {
                return _SessionEndDateTime;
            }
            set
            {
                if (_SessionEndDateTime != value)
                {
                    OnSessionEndDateTimeChanging(value);
                    ReportPropertyChanging("SessionEndDateTime");
                    _SessionEndDateTime = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SessionEndDateTime");
                    OnSessionEndDateTimeChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _SessionEndDateTime;
        partial void OnSessionEndDateTimeChanging(Nullable<global::System.DateTime> value);
        partial void OnSessionEndDateTimeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SessionTrack
        {
            get
            {
                return _SessionTrack;
            }
            set
            {
                if (_SessionTrack != value)
                {
                    OnSessionTrackChanging(value);
                    ReportPropertyChanging("SessionTrack");
                    _SessionTrack = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionTrack");
                    OnSessionTrackChanged();
                }
            }
        }
        private global::System.String _SessionTrack;
        partial void OnSessionTrackChanging(global::System.String value);
        partial void OnSessionTrackChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SessionLocation
        {
            get
            {
                return _SessionLocation;
            }
            set
            {
                if (_SessionLocation != value)
                {
                    OnSessionLocationChanging(value);
                    ReportPropertyChanging("SessionLocation");
                    _SessionLocation = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionLocation");
                    OnSessionLocationChanged();
                }
            }
        }
        private global::System.String _SessionLocation;
        partial void OnSessionLocationChanging(global::System.String value);
        partial void OnSessionLocationChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SessionLocationDescription
        {
            get
            {
                return _SessionLocationDescription;
            }
            set
            {
                if (_SessionLocationDescription != value)
                {
                    OnSessionLocationDescriptionChanging(value);
                    ReportPropertyChanging("SessionLocationDescription");
                    _SessionLocationDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionLocationDescription");
                    OnSessionLocationDescriptionChanged();
                }
            }
        }
        private global::System.String _SessionLocationDescription;
        partial void OnSessionLocationDescriptionChanging(global::System.String value);
        partial void OnSessionLocationDescriptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> MembersOnly
        {
            get
            {
                return _MembersOnly;
            }
            set
            {
                if (_MembersOnly != value)
                {
                    OnMembersOnlyChanging(value);
                    ReportPropertyChanging("MembersOnly");
                    _MembersOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembersOnly");
                    OnMembersOnlyChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _MembersOnly;
        partial void OnMembersOnlyChanging(Nullable<global::System.Boolean> value);
        partial void OnMembersOnlyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> SoldOut
        {
            get
            {
                return _SoldOut;
            }
            set
            {
                if (_SoldOut != value)
                {
                    OnSoldOutChanging(value);
                    ReportPropertyChanging("SoldOut");
                    _SoldOut = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SoldOut");
                    OnSoldOutChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _SoldOut;
        partial void OnSoldOutChanging(Nullable<global::System.Boolean> value);
        partial void OnSoldOutChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> Cancelled
        {
            get
            {
                return _Cancelled;
            }
            set
            {
                if (_Cancelled != value)
                {
                    OnCancelledChanging(value);
                    ReportPropertyChanging("Cancelled");
                    _Cancelled = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Cancelled");
                    OnCancelledChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _Cancelled;
        partial void OnCancelledChanging(Nullable<global::System.Boolean> value);
        partial void OnCancelledChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AvailableForWaitList
        {
            get
            {
                return _AvailableForWaitList;
            }
            set
            {
                if (_AvailableForWaitList != value)
                {
                    OnAvailableForWaitListChanging(value);
                    ReportPropertyChanging("AvailableForWaitList");
                    _AvailableForWaitList = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableForWaitList");
                    OnAvailableForWaitListChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _AvailableForWaitList;
        partial void OnAvailableForWaitListChanging(Nullable<global::System.Boolean> value);
        partial void OnAvailableForWaitListChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SessionName
        {
            get
            {
                return _SessionName;
            }
            set
            {
                if (_SessionName != value)
                {
                    OnSessionNameChanging(value);
                    ReportPropertyChanging("SessionName");
                    _SessionName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionName");
                    OnSessionNameChanged();
                }
            }
        }
        private global::System.String _SessionName;
        partial void OnSessionNameChanging(global::System.String value);
        partial void OnSessionNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SessionStartEndTime
        {
            get
            {
                return _SessionStartEndTime;
            }
            set
            {
                if (_SessionStartEndTime != value)
                {
                    OnSessionStartEndTimeChanging(value);
                    ReportPropertyChanging("SessionStartEndTime");
                    _SessionStartEndTime = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionStartEndTime");
                    OnSessionStartEndTimeChanged();
                }
            }
        }
        private global::System.String _SessionStartEndTime;
        partial void OnSessionStartEndTimeChanging(global::System.String value);
        partial void OnSessionStartEndTimeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ProductId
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
        private Nullable<global::System.Int64> _ProductId;
        partial void OnProductIdChanging(Nullable<global::System.Int64> value);
        partial void OnProductIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> WaitListRemaining
        {
            get
            {
                return _WaitListRemaining;
            }
            set
            {
                if (_WaitListRemaining != value)
                {
                    OnWaitListRemainingChanging(value);
                    ReportPropertyChanging("WaitListRemaining");
                    _WaitListRemaining = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WaitListRemaining");
                    OnWaitListRemainingChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _WaitListRemaining;
        partial void OnWaitListRemainingChanging(Nullable<global::System.Int32> value);
        partial void OnWaitListRemainingChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SessionPresenters
        {
            get
            {
                return _SessionPresenters;
            }
            set
            {
                if (_SessionPresenters != value)
                {
                    OnSessionPresentersChanging(value);
                    ReportPropertyChanging("SessionPresenters");
                    _SessionPresenters = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionPresenters");
                    OnSessionPresentersChanged();
                }
            }
        }
        private global::System.String _SessionPresenters;
        partial void OnSessionPresentersChanging(global::System.String value);
        partial void OnSessionPresentersChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> CreateSessionDetailPage
        {
            get
            {
                return _CreateSessionDetailPage;
            }
            set
            {
                if (_CreateSessionDetailPage != value)
                {
                    OnCreateSessionDetailPageChanging(value);
                    ReportPropertyChanging("CreateSessionDetailPage");
                    _CreateSessionDetailPage = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CreateSessionDetailPage");
                    OnCreateSessionDetailPageChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _CreateSessionDetailPage;
        partial void OnCreateSessionDetailPageChanging(Nullable<global::System.Boolean> value);
        partial void OnCreateSessionDetailPageChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SearchTags
        {
            get
            {
                return _SearchTags;
            }
            set
            {
                if (_SearchTags != value)
                {
                    OnSearchTagsChanging(value);
                    ReportPropertyChanging("SearchTags");
                    _SearchTags = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SearchTags");
                    OnSearchTagsChanged();
                }
            }
        }
        private global::System.String _SearchTags;
        partial void OnSearchTagsChanging(global::System.String value);
        partial void OnSearchTagsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> RegistrationOpenDate
        {
            get
            {
                return _RegistrationOpenDate;
            }
            set
            {
                if (_RegistrationOpenDate != value)
                {
                    OnRegistrationOpenDateChanging(value);
                    ReportPropertyChanging("RegistrationOpenDate");
                    _RegistrationOpenDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RegistrationOpenDate");
                    OnRegistrationOpenDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _RegistrationOpenDate;
        partial void OnRegistrationOpenDateChanging(Nullable<global::System.DateTime> value);
        partial void OnRegistrationOpenDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> RegistrationCloseDate
        {
            get
            {
                return _RegistrationCloseDate;
            }
            set
            {
                if (_RegistrationCloseDate != value)
                {
                    OnRegistrationCloseDateChanging(value);
                    ReportPropertyChanging("RegistrationCloseDate");
                    _RegistrationCloseDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RegistrationCloseDate");
                    OnRegistrationCloseDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _RegistrationCloseDate;
        partial void OnRegistrationCloseDateChanging(Nullable<global::System.DateTime> value);
        partial void OnRegistrationCloseDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PageURLMask
        {
            get
            {
                return _PageURLMask;
            }
            set
            {
                if (_PageURLMask != value)
                {
                    OnPageURLMaskChanging(value);
                    ReportPropertyChanging("PageURLMask");
                    _PageURLMask = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PageURLMask");
                    OnPageURLMaskChanged();
                }
            }
        }
        private global::System.String _PageURLMask;
        partial void OnPageURLMaskChanging(global::System.String value);
        partial void OnPageURLMaskChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> MeetingId
        {
            get
            {
                return _MeetingId;
            }
            set
            {
                if (_MeetingId != value)
                {
                    OnMeetingIdChanging(value);
                    ReportPropertyChanging("MeetingId");
                    _MeetingId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingId");
                    OnMeetingIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _MeetingId;
        partial void OnMeetingIdChanging(Nullable<global::System.Int64> value);
        partial void OnMeetingIdChanged();
        #endregion
    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("SessionPresenterList"), XmlArrayItem(ElementName = "GetMeetingSessionPresenter", Type = typeof(GetMeetingSessionPresenter))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingSessionsListSessionPresenterListToGetMeetingSessionPresenter", "GetMeetingSessionPresenter")]
        public EntityCollection<GetMeetingSessionPresenter> SessionPresenterList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMeetingSessionPresenter>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsListSessionPresenterListToGetMeetingSessionPresenter", "GetMeetingSessionPresenter");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMeetingSessionPresenter>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsListSessionPresenterListToGetMeetingSessionPresenter", "GetMeetingSessionPresenter", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingSessionsOutputSessionsToGetMeetingSessionsList", "GetMeetingSessionsOutput")]
        public GetMeetingSessionsOutput Sessions
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsOutputSessionsToGetMeetingSessionsList", "GetMeetingSessionsOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsOutputSessionsToGetMeetingSessionsList", "GetMeetingSessionsOutput").Value = value;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetMeetingSessionsOutput> SessionsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsOutputSessionsToGetMeetingSessionsList", "GetMeetingSessionsOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingSessionsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsOutputSessionsToGetMeetingSessionsList", "GetMeetingSessionsOutput", value);
                }
            }
        }
        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMeetingSessionsOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class GetMeetingSessionsOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMeetingSessionsOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="SessionCount">Initial value of the SessionCount property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetMeetingSessionsOutput CreateGetMeetingSessionsOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 SessionCount, global::System.Boolean operationResult)
        {
            GetMeetingSessionsOutput getMeetingSessionsOutput = new GetMeetingSessionsOutput();
            getMeetingSessionsOutput.InternalKey = InternalKey;
            getMeetingSessionsOutput.NavigationKey = NavigationKey;
            getMeetingSessionsOutput.SessionCount = SessionCount;
            getMeetingSessionsOutput.operationResult = operationResult;
            return getMeetingSessionsOutput;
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SessionCount
        {
            get
            {
                return _SessionCount;
            }
            set
            {
                if (_SessionCount != value)
                {
                    OnSessionCountChanging(value);
                    ReportPropertyChanging("SessionCount");
                    _SessionCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SessionCount");
                    OnSessionCountChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SessionCount;
        partial void OnSessionCountChanging(Nullable<global::System.Int32> value);
        partial void OnSessionCountChanged();
    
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
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();
        #endregion
    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("Sessions"), XmlArrayItem(ElementName = "GetMeetingSessionsList", Type = typeof(GetMeetingSessionsList))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingSessionsOutputSessionsToGetMeetingSessionsList", "GetMeetingSessionsList")]
        public EntityCollection<GetMeetingSessionsList> Sessions
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMeetingSessionsList>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsOutputSessionsToGetMeetingSessionsList", "GetMeetingSessionsList");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMeetingSessionsList>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsOutputSessionsToGetMeetingSessionsList", "GetMeetingSessionsList", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("Tracks"), XmlArrayItem(ElementName = "GetMeetingSessionTrackList", Type = typeof(GetMeetingSessionTrackList))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingSessionsOutputTracksToGetMeetingSessionTrackList", "GetMeetingSessionTrackList")]
        public EntityCollection<GetMeetingSessionTrackList> Tracks
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMeetingSessionTrackList>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsOutputTracksToGetMeetingSessionTrackList", "GetMeetingSessionTrackList");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMeetingSessionTrackList>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsOutputTracksToGetMeetingSessionTrackList", "GetMeetingSessionTrackList", value);
                }
            }
        }
        #endregion
    }
    
    #endregion
    
}

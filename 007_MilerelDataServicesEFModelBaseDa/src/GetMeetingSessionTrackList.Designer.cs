using System;
using System.ComponentModel;
using System.Data.EntityClient;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMeetingSessionTrackList")]
    public partial class GetMeetingSessionTrackList : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetMeetingSessionTrackList object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="TrackCode">Initial value of the TrackCode property.</param>
        /// <param name="TrackDescription">Initial value of the TrackDescription property.</param>
        public static GetMeetingSessionTrackList CreateGetMeetingSessionTrackList(global::System.String InternalKey, global::System.String NavigationKey, global::System.String TrackCode, global::System.String TrackDescription)
        {
            GetMeetingSessionTrackList getMeetingSessionTrackList = new GetMeetingSessionTrackList();
            getMeetingSessionTrackList.InternalKey = InternalKey;
            getMeetingSessionTrackList.NavigationKey = NavigationKey;
            getMeetingSessionTrackList.TrackCode = TrackCode;
            getMeetingSessionTrackList.TrackDescription = TrackDescription;
            return getMeetingSessionTrackList;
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
        public global::System.String TrackCode
        {
            get
            {
                return _TrackCode;
            }
            set
            {
                if (_TrackCode != value)
                {
                    OnTrackCodeChanging(value);
                    ReportPropertyChanging("TrackCode");
                    _TrackCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TrackCode");
                    OnTrackCodeChanged();
                }
            }
        }
        private global::System.String _TrackCode;
        partial void OnTrackCodeChanging(global::System.String value);
        partial void OnTrackCodeChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String TrackDescription
        {
            get
            {
                return _TrackDescription;
            }
            set
            {
                if (_TrackDescription != value)
                {
                    OnTrackDescriptionChanging(value);
                    ReportPropertyChanging("TrackDescription");
                    _TrackDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TrackDescription");
                    OnTrackDescriptionChanged();
                }
            }
        }
        private global::System.String _TrackDescription;
        partial void OnTrackDescriptionChanging(global::System.String value);
        partial void OnTrackDescriptionChanged();
        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingSessionsOutputTracksToGetMeetingSessionTrackList", "GetMeetingSessionsOutput")]
        public GetMeetingSessionsOutput Tracks
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsOutputTracksToGetMeetingSessionTrackList", "GetMeetingSessionsOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsOutputTracksToGetMeetingSessionTrackList", "GetMeetingSessionsOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetMeetingSessionsOutput> TracksReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsOutputTracksToGetMeetingSessionTrackList", "GetMeetingSessionsOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingSessionsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsOutputTracksToGetMeetingSessionTrackList", "GetMeetingSessionsOutput", value);
                }
            }
        }

        #endregion

    }
}

using System;
using System.ComponentModel;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MeetingSessionDates")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MeetingSessionDates : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new MeetingSessionDates object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="SessionDate">Initial value of the SessionDate property.</param>
        public static MeetingSessionDates CreateMeetingSessionDates(global::System.String InternalKey, global::System.String NavigationKey, global::System.DateTime SessionDate)
        {
            MeetingSessionDates meetingSessionDates = new MeetingSessionDates();
            meetingSessionDates.InternalKey = InternalKey;
            meetingSessionDates.NavigationKey = NavigationKey;
            meetingSessionDates.SessionDate = SessionDate;
            return meetingSessionDates;
        }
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> SessionDate
        {
            get
            {
                return _SessionDate;
            }
            set
            {
                if (_SessionDate != value)
                {
                    ReportPropertyChanging("SessionDate");
                    _SessionDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SessionDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _SessionDate;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingSessionDateListOutputStartDatesToMeetingSessionDates", "GetMeetingSessionDateListOutput")]
        public GetMeetingSessionDateListOutput StartDates
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionDateListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionDateListOutputStartDatesToMeetingSessionDates", "GetMeetingSessionDateListOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionDateListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionDateListOutputStartDatesToMeetingSessionDates", "GetMeetingSessionDateListOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetMeetingSessionDateListOutput> StartDatesReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionDateListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionDateListOutputStartDatesToMeetingSessionDates", "GetMeetingSessionDateListOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingSessionDateListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionDateListOutputStartDatesToMeetingSessionDates", "GetMeetingSessionDateListOutput", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingSessionDatesOutputSessionDatesToMeetingSessionDates", "GetMeetingSessionDatesOutput")]
        public GetMeetingSessionDatesOutput SessionDates
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionDatesOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionDatesOutputSessionDatesToMeetingSessionDates", "GetMeetingSessionDatesOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionDatesOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionDatesOutputSessionDatesToMeetingSessionDates", "GetMeetingSessionDatesOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetMeetingSessionDatesOutput> SessionDatesReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionDatesOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionDatesOutputSessionDatesToMeetingSessionDates", "GetMeetingSessionDatesOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingSessionDatesOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionDatesOutputSessionDatesToMeetingSessionDates", "GetMeetingSessionDatesOutput", value);
                }
            }
        }

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MeetingSessionTracks")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MeetingSessionTracks : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new MeetingSessionTracks object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="TrackName">Initial value of the TrackName property.</param>
        /// <param name="TrackCode">Initial value of the TrackCode property.</param>
        public static MeetingSessionTracks CreateMeetingSessionTracks(global::System.String InternalKey, global::System.String NavigationKey, global::System.String TrackName, global::System.String TrackCode)
        {
            MeetingSessionTracks meetingSessionTracks = new MeetingSessionTracks();
            meetingSessionTracks.InternalKey = InternalKey;
            meetingSessionTracks.NavigationKey = NavigationKey;
            meetingSessionTracks.TrackName = TrackName;
            meetingSessionTracks.TrackCode = TrackCode;
            return meetingSessionTracks;
        }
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String TrackName
        {
            get
            {
                return _TrackName;
            }
            set
            {
                if (_TrackName != value)
                {
                    ReportPropertyChanging("TrackName");
                    _TrackName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TrackName");
                }
            }
        }
        private global::System.String _TrackName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    ReportPropertyChanging("TrackCode");
                    _TrackCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TrackCode");
                }
            }
        }
        private global::System.String _TrackCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingSessionTracksOutputSessionTracksToMeetingSessionTracks", "GetMeetingSessionTracksOutput")]
        public GetMeetingSessionTracksOutput SessionTracks
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionTracksOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionTracksOutputSessionTracksToMeetingSessionTracks", "GetMeetingSessionTracksOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionTracksOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionTracksOutputSessionTracksToMeetingSessionTracks", "GetMeetingSessionTracksOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetMeetingSessionTracksOutput> SessionTracksReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionTracksOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionTracksOutputSessionTracksToMeetingSessionTracks", "GetMeetingSessionTracksOutput");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingSessionTracksOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionTracksOutputSessionTracksToMeetingSessionTracks", "GetMeetingSessionTracksOutput", value);
                }
            }
        }

    }

    #endregion
}

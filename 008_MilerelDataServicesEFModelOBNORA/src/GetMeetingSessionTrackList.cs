/*
 * Models one track entry as an Entity Framework entity with a required string key, an optional
 * navigation key, a track code and a description, plus a single-valued link to a
 * GetMeetingSessionsOutput entity. The static factory builds an instance by assigning each value
 * through the public setters, so construction gets the same null checks and change notifications
 * as later edits. Every scalar setter compares the stored and incoming values, and only when they
 * differ does it wrap the store between a changing report and a changed report. Tracks and
 * TracksReference resolve the same relationship end through the RelationshipManager: Tracks
 * exposes the related entity and TracksReference exposes the EntityReference that holds it.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;
    
    /// <summary>
    /// IsReference=true makes the DataContractSerializer keep object identity, so an entity reached
    /// more than once in one graph, as can happen across a relationship and its inverse, is written
    /// once and later occurrences point back to it instead of recursing.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMeetingSessionTrackList")]
    public class GetMeetingSessionTrackList : BusinessEntity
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
            // A new instance starts with every field null, so each non-null argument differs from
            // the stored value and goes through the full notification path. A null argument for a
            // nullable property compares equal, so its setter body is skipped.
            GetMeetingSessionTrackList getMeetingSessionTrackList = new GetMeetingSessionTrackList();
            // InternalKey is the entity key and its setter rejects null, so calling the factory
            // with a null key throws rather than returning an object.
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
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents with case, so writing "T1" over a stored
                // "T1" raises no notifications, while writing "t1" over "T1" does.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false as the nullability flag makes SetValidValue throw a
                    // ConstraintException for null, and by then ReportPropertyChanging has already
                    // been called.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    this.ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    // The changing report comes before the field is overwritten and the changed
                    // report comes after, so the change tracker is told in that order around the
                    // actual store.
                    this.ReportPropertyChanging("TrackCode");
                    _TrackCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("TrackCode");
                }
            }
        }
        private global::System.String _TrackCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    this.ReportPropertyChanging("TrackDescription");
                    _TrackDescription = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("TrackDescription");
                }
            }
        }
        private global::System.String _TrackDescription;

        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingSessionsOutputTracksToGetMeetingSessionTrackList", "GetMeetingSessionsOutput")]
        public GetMeetingSessionsOutput Tracks
        {
            get
            {
                // Value is null when no related GetMeetingSessionsOutput is attached or has been
                // loaded, so callers must check it before dereferencing.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionsOutputTracksToGetMeetingSessionTrackList", "GetMeetingSessionsOutput").Value;
            }
            // Writing through Value replaces the related end of the relationship. Here null
            // removes the link rather than being ignored, unlike in the TracksReference setter
            // below.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionsOutputTracksToGetMeetingSessionTrackList", "GetMeetingSessionsOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<GetMeetingSessionsOutput> TracksReference
        {
            get
            {
                // Returns the EntityReference that Tracks reads and writes through, which offers
                // Load and the related entity's key without requiring the entity itself to be
                // present.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionsOutputTracksToGetMeetingSessionTrackList", "GetMeetingSessionsOutput");
            }
            set
            {
                // A null value is ignored and the current reference stays. A non-null value is
                // installed through InitializeRelatedReference, which is the path a deserializer
                // takes when it restores this DataMember property.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingSessionsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionsOutputTracksToGetMeetingSessionTrackList", "GetMeetingSessionsOutput", value);
                }
            }
        }

        #endregion
    }
}

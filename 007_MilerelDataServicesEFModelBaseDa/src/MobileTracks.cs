/*
 * Defines the Entity Framework entity for one track entry. It carries a required InternalKey,
 * optional NavigationKey, Tracks and Descr strings, and two single-valued links: one to a
 * MobileIEvents and one to a MobileMeetingSession. Scalar values sit in private fields and change
 * only through setters. Each setter compares the values, then runs a partial Changing hook,
 * reports the change, validates and stores, reports again and runs a partial Changed hook. Neither
 * link has a field; each entity-valued property and its Reference counterpart reach the same
 * EntityReference through the relationship manager, so the two always agree. Warning 1591 is off
 * for the file.
 */
#pragma warning disable 1591

using System;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// Class for type MobileTracks
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true), global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileTracks")]
    public partial class MobileTracks : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileTracks object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Tracks">Initial value of the Tracks property.</param>
        /// <param name="Descr">Initial value of the Descr property.</param>
        public static MobileTracks CreateMobileTracks(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Tracks, global::System.String Descr)
        {
            // Values are assigned in parameter order through the setters. Because a new object's
            // fields start null, passing null for an optional string skips that setter, while a
            // null InternalKey throws from SetValidValue before NavigationKey, Tracks or Descr are
            // set.
            MobileTracks mobileTracks = new MobileTracks();
            mobileTracks.InternalKey = InternalKey;
            mobileTracks.NavigationKey = NavigationKey;
            mobileTracks.Tracks = Tracks;
            mobileTracks.Descr = Descr;
            return mobileTracks;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// There are no comments for Property InternalKey in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Only a value that differs from the stored one gets past this test. Assigning "A"
                // over "A" does nothing, while "A" to "B" runs every step below in order.
                if (_InternalKey != value)
                {
                    // Runs before anything is reported. If an implementation of this hook throws,
                    // the tracker never hears of the change and the field is untouched.
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The key is not nullable, so null raises an exception here, after the
                    // changing report and before the field is written.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing store for the key; only the InternalKey property reads or writes it in this
        /// class.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Declared without a body; unless another part of the partial class supplies one, the
        /// compiler removes the calls to it.
        /// </summary>
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
        /// <summary>
        /// There are no comments for Property NavigationKey in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    // The true flag allows the optional navigation key to be cleared to null.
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
        /// There are no comments for Property Tracks in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Tracks
        {
            get
            {
                return _Tracks;
            }
            set
            {
                // Same change guard as the other strings; a repeat of the current value raises no
                // reports.
                if (_Tracks != value)
                {
                    OnTracksChanging(value);
                    ReportPropertyChanging("Tracks");
                    // Nullable store, matching IsNullable=true on the attribute.
                    _Tracks = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Tracks");
                    OnTracksChanged();
                }
            }
        }
        private global::System.String _Tracks;
        partial void OnTracksChanging(global::System.String value);
        partial void OnTracksChanged();
    
        /// <summary>
        /// There are no comments for Property Descr in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Descr
        {
            get
            {
                return _Descr;
            }
            set
            {
                if (_Descr != value)
                {
                    OnDescrChanging(value);
                    ReportPropertyChanging("Descr");
                    // Descr accepts null like the other optional strings.
                    _Descr = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Descr");
                    OnDescrChanged();
                }
            }
        }
        private global::System.String _Descr;
        /// <summary>
        /// Another part of this class can implement OnDescrChanging to inspect the incoming value
        /// before the tracker is told. Throwing there stops the change before anything is reported.
        /// </summary>
        partial void OnDescrChanging(global::System.String value);
        partial void OnDescrChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// There are no comments for ConferenceTrackList in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileIEventsConferenceTrackListToMobileTracks", "MobileIEvents")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Milerel.DataServices.EF.Model.Base.DataModel.MobileIEvents ConferenceTrackList
        {
            get
            {
                // Uses the same relationship name and MobileIEvents role as
                // ConferenceTrackListReference, so it returns that reference's Value. It is null
                // until a related event is set or loaded. XML and SOAP serialization skip this
                // property; DataContract serialization keeps it.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileIEvents>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsConferenceTrackListToMobileTracks", "MobileIEvents").Value;
            }
            // Assigning null removes this track's link to its MobileIEvents; any other value
            // replaces the link.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileIEvents>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsConferenceTrackListToMobileTracks", "MobileIEvents").Value = value;
            }
        }
        /// <summary>
        /// There are no comments for ConferenceTrackList in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileIEvents> ConferenceTrackListReference
        {
            get
            {
                // Exposes the EntityReference itself, so callers can load it or inspect its key
                // without reading Value.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileIEvents>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsConferenceTrackListToMobileTracks", "MobileIEvents");
            }
            set
            {
                // A null assignment is ignored and leaves the current reference bound. A non-null
                // reference is tied to this entity by InitializeRelatedReference under the
                // ConferenceTrackList relationship.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileIEvents>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsConferenceTrackListToMobileTracks", "MobileIEvents", value);
                }
            }
        }
        /// <summary>
        /// There are no comments for Track in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileMeetingSessionTrackToMobileTracks", "MobileMeetingSession")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSession Track
        {
            get
            {
                // Track uses its own relationship and the MobileMeetingSession role, so changing
                // it leaves ConferenceTrackList untouched. It returns null when no session is set
                // or loaded.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSessionTrackToMobileTracks", "MobileMeetingSession").Value;
            }
            // Setting Value here changes only the session link; null clears it.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSessionTrackToMobileTracks", "MobileMeetingSession").Value = value;
            }
        }
        /// <summary>
        /// There are no comments for Track in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSession> TrackReference
        {
            get
            {
                // Returns the same EntityReference that the Track property reads through.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSessionTrackToMobileTracks", "MobileMeetingSession");
            }
            set
            {
                // As with the other reference setter, null is ignored, and a non-null reference is
                // bound through InitializeRelatedReference.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSessionTrackToMobileTracks", "MobileMeetingSession", value);
                }
            }
        }

        #endregion
    
    }
    
    #endregion
    
}

#pragma warning restore 1591

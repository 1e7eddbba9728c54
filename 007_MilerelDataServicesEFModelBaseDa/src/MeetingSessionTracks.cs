/*
 * Defines an Entity Framework entity for one session track, keyed by a required InternalKey and
 * carrying optional NavigationKey, TrackName and TrackCode strings plus one link to a parent
 * output entity. Every scalar setter runs the same sequence: it skips if the value is equal, then
 * calls the partial Changing hook, reports the change to the base class, checks null via
 * SetValidValue, stores, reports completion and calls the Changed hook. The parent link is held by
 * the relationship manager under the names in its navigation attribute, not in a field.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Runtime.Serialization;
using System.CodeDom;
using System.Xml.Serialization;
using System.Diagnostics.CodeAnalysis;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;


namespace Milerel.DataServices.EF.Model.Base.DataModel
{
	[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MeetingSessionTracks")]
	[Serializable()]
	[DataContractAttribute(IsReference=true)]
	public partial class MeetingSessionTracks : BusinessEntity
	{
		#region Factory Method
		
		/// <summary>
        /// Create a new MeetingSessionTracks object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="TrackName">Initial value of the TrackName property.</param>
        /// <param name="TrackCode">Initial value of the TrackCode property.</param>
        public static MeetingSessionTracks CreateMeetingSessionTracks(global::System.String InternalKey, global::System.String NavigationKey, global::System.String TrackName, global::System.String TrackCode)
        {
            // The values go through the setters, so only a null InternalKey makes the factory
            // throw. NavigationKey, TrackName and TrackCode may be null.
            MeetingSessionTracks meetingSessionTracks = new MeetingSessionTracks();
            meetingSessionTracks.InternalKey = InternalKey;
            meetingSessionTracks.NavigationKey = NavigationKey;
            meetingSessionTracks.TrackName = TrackName;
            meetingSessionTracks.TrackCode = TrackCode;
            return meetingSessionTracks;
        }

		#endregion
		#region Primitive Properties
		
		/// <summary>
		/// EntityKeyProperty=true marks this as the entity's identity in the model. Its setter
		/// enforces IsNullable=false.
		/// </summary>
		[EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
		[DataMember()]
		public global::System.String InternalKey
		{
			get
			{
				return _InternalKey;
			}
			set
			{
				// String != compares contents, so re-assigning an equal value fires no hooks or
				// notifications.
				if (_InternalKey != value)
				{
					// The hook sees the incoming value before the store. Reporting the change
					// first lets change tracking note the value being replaced.
					OnInternalKeyChanging(value);
					ReportPropertyChanging("InternalKey");
					// Passing false makes SetValidValue throw on null.
					_InternalKey = StructuralObject.SetValidValue(value, false);
					ReportPropertyChanged("InternalKey");
					OnInternalKeyChanged();
				}
			}
		}
		private global::System.String _InternalKey;
		partial void OnInternalKeyChanging(global::System.String value);
		partial void OnInternalKeyChanged();

		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
					OnNavigationKeyChanging(value);
					ReportPropertyChanging("NavigationKey");
					// Passing true lets null through, in line with IsNullable=true.
					_NavigationKey = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("NavigationKey");
					OnNavigationKeyChanged();
				}
			}
		}
		private global::System.String _NavigationKey;
		partial void OnNavigationKeyChanging(global::System.String value);
		partial void OnNavigationKeyChanged();

		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public global::System.String TrackName
		{
			get
			{
				return _TrackName;
			}
			set
			{
				// This follows the same equality short-circuit as the key, so an unchanged name
				// triggers nothing.
				if (_TrackName != value)
				{
					OnTrackNameChanging(value);
					ReportPropertyChanging("TrackName");
					_TrackName = StructuralObject.SetValidValue(value, true);
					ReportPropertyChanged("TrackName");
					OnTrackNameChanged();
				}
			}
		}
		private global::System.String _TrackName;
		partial void OnTrackNameChanging(global::System.String value);
		partial void OnTrackNameChanged();

		[EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
		[DataMember()]
		public global::System.String TrackCode
		{
			get
			{
				return _TrackCode;
			}
			set
			{
				// TrackCode is nullable and validated like TrackName, so null is stored without
				// error.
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

		#endregion
		#region Navigation Properties
		
		/// <summary>
		/// The attributes keep the parent out of XML and SOAP output but include it in DataContract
		/// serialization, where IsReference=true handles the child-to-parent cycle.
		/// </summary>
		[SoapIgnore]
		[DataMember]
		[XmlIgnore]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingSessionTracksOutputSessionTracksToMeetingSessionTracks", "GetMeetingSessionTracksOutput")]
		public GetMeetingSessionTracksOutput SessionTracks
		{
			get
			{
				// Returns the related parent, or null when none is set or loaded.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionTracksOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionTracksOutputSessionTracksToMeetingSessionTracks", "GetMeetingSessionTracksOutput").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionTracksOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionTracksOutputSessionTracksToMeetingSessionTracks", "GetMeetingSessionTracksOutput").Value = value;
			}
		}
		/// <summary>
		/// Exposes the reference object so callers can load or inspect the link and serializers can
		/// carry it.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMember]
		public EntityReference<GetMeetingSessionTracksOutput> SessionTracksReference
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionTracksOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionTracksOutputSessionTracksToMeetingSessionTracks", "GetMeetingSessionTracksOutput");
			}
			set
			{
                // A null reference is ignored and does not remove the link. A non-null one is
                // attached through InitializeRelatedReference under the same relationship and role
                // names as the navigation property.
                if ((value != null))
                {
				    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingSessionTracksOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionTracksOutputSessionTracksToMeetingSessionTracks", "GetMeetingSessionTracksOutput", value);
				}
			}
		}

		#endregion
	}
}

/*
 * Defines an Entity Framework entity that holds one session date under a required string
 * InternalKey, with an optional NavigationKey and two optional links to parent output entities.
 * Each scalar setter follows one fixed order: it returns early if the value is unchanged, then
 * calls its partial Changing hook, reports the change to the base class, validates and stores the
 * value, reports completion and calls the Changed hook. The navigation properties keep no fields
 * of their own. They read and write through the relationship manager using the relationship and
 * role names in their attributes, so those strings must match the model.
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
	[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MeetingSessionDates")]
	[Serializable()]
	[DataContractAttribute(IsReference=true)]
	public partial class MeetingSessionDates : BusinessEntity
	{
		#region Factory Method
		
		/// <summary>
        /// Create a new MeetingSessionDates object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="SessionDate">Initial value of the SessionDate property.</param>
        public static MeetingSessionDates CreateMeetingSessionDates(global::System.String InternalKey, global::System.String NavigationKey, global::System.DateTime SessionDate)
        {
            // The factory assigns through the public setters, so each value is validated and
            // reported. A null InternalKey throws here because its setter rejects null.
            // SessionDate arrives as a plain DateTime and is widened to Nullable, so an entity
            // made here never starts with a null date.
            MeetingSessionDates meetingSessionDates = new MeetingSessionDates();
            meetingSessionDates.InternalKey = InternalKey;
            meetingSessionDates.NavigationKey = NavigationKey;
            meetingSessionDates.SessionDate = SessionDate;
            return meetingSessionDates;
        }

		#endregion
		#region Primitive Properties
		
		/// <summary>
		/// EntityKeyProperty=true makes this the entity's identity in the model, and
		/// IsNullable=false is enforced by the setter's SetValidValue call.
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
				// String != compares contents, so assigning an equal string raises no hooks and no
				// change notifications.
				if (_InternalKey != value)
				{
					// The Changing hook receives the new value while the old one is still stored.
					// ReportPropertyChanging must run before the store so change tracking sees the
					// value before the change.
					OnInternalKeyChanging(value);
					ReportPropertyChanging("InternalKey");
					// Passing false makes SetValidValue throw on null, which matches
					// IsNullable=false in the attribute.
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
					// Passing true accepts null, which matches IsNullable=true in the attribute.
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
		public Nullable<global::System.DateTime> SessionDate
		{
			get
			{
				return _SessionDate;
			}
			set
			{
				// The lifted != on Nullable<DateTime> treats null to null, or the same date, as
				// unchanged. Null to any date, or one date to another, counts as a change.
				if (_SessionDate != value)
				{
					OnSessionDateChanging(value);
					ReportPropertyChanging("SessionDate");
					_SessionDate = StructuralObject.SetValidValue(value);
					ReportPropertyChanged("SessionDate");
					OnSessionDateChanged();
				}
			}
		}
		private Nullable<global::System.DateTime> _SessionDate;
		partial void OnSessionDateChanging(Nullable<global::System.DateTime> value);
		partial void OnSessionDateChanged();

		#endregion
		#region Navigation Properties
		
		/// <summary>
		/// XmlIgnore and SoapIgnore keep the parent out of XML and SOAP output. DataMember keeps it
		/// in DataContract serialization, where IsReference=true lets the child-to-parent cycle be
		/// written.
		/// </summary>
		[XmlIgnore]
		[SoapIgnore]
		[DataMember]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingSessionDateListOutputStartDatesToMeetingSessionDates", "GetMeetingSessionDateListOutput")]
		public GetMeetingSessionDateListOutput StartDates
		{
			get
			{
				// Yields the related entity, or null when none is set or loaded.
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionDateListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionDateListOutputStartDatesToMeetingSessionDates", "GetMeetingSessionDateListOutput").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionDateListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionDateListOutputStartDatesToMeetingSessionDates", "GetMeetingSessionDateListOutput").Value = value;
			}
		}
		/// <summary>
		/// Exposes the reference object itself, so callers can load or inspect the relationship and
		/// DataContract serialization can carry it.
		/// </summary>
		[BrowsableAttribute(false)]
		[DataMember]
		public EntityReference<GetMeetingSessionDateListOutput> StartDatesReference
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionDateListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionDateListOutputStartDatesToMeetingSessionDates", "GetMeetingSessionDateListOutput");
			}
			set
			{
                // A null value is ignored rather than clearing the relationship. A non-null
                // reference is wired into this entity's relationship manager by
                // InitializeRelatedReference.
                if ((value != null))
                {
				    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingSessionDateListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionDateListOutputStartDatesToMeetingSessionDates", "GetMeetingSessionDateListOutput", value);
				}
			}
		}
		
		/// <summary>
		/// This is a second, independent parent link with the same pattern as StartDates but its
		/// own relationship and role names, so both links can be set at the same time.
		/// </summary>
		[XmlIgnore]
		[SoapIgnore]
		[DataMember]
		[EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingSessionDatesOutputSessionDatesToMeetingSessionDates", "GetMeetingSessionDatesOutput")]
		public GetMeetingSessionDatesOutput SessionDates
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionDatesOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionDatesOutputSessionDatesToMeetingSessionDates", "GetMeetingSessionDatesOutput").Value;
			}
			set
			{
				((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionDatesOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionDatesOutputSessionDatesToMeetingSessionDates", "GetMeetingSessionDatesOutput").Value = value;
			}
		}
		[BrowsableAttribute(false)]
		[DataMember]
		public EntityReference<GetMeetingSessionDatesOutput> SessionDatesReference
		{
			get
			{
				return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionDatesOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionDatesOutputSessionDatesToMeetingSessionDates", "GetMeetingSessionDatesOutput");
			}
			set
			{
                if ((value != null))
                {
				    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingSessionDatesOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionDatesOutputSessionDatesToMeetingSessionDates", "GetMeetingSessionDatesOutput", value);
				}
			}
		}

		#endregion
	}
}

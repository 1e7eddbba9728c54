/*
 * Defines an Entity Framework entity that holds one session start date under the InternalKey and
 * NavigationKey pair. It links to at most one MobileGetMeetingSessionListOutput through the
 * SessionDates navigation property. The scalar setters report changes around each write for the
 * inherited change tracking. The two navigation members read and write the link through the
 * entity's RelationshipManager rather than a field, so the link lives in Entity Framework's
 * relationship state and both members always show the same parent.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    #region SessionDateList
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="SessionDateList")]
    public class SessionDateList : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new SessionDateList object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="StartDate">Initial value of the StartDate property.</param>
        public static SessionDateList CreateSessionDateList(global::System.String InternalKey, global::System.String NavigationKey, global::System.DateTime StartDate)
        {
            SessionDateList sessionDateList = new SessionDateList();
            sessionDateList.InternalKey = InternalKey;
            sessionDateList.NavigationKey = NavigationKey;
            // The factory takes a non-null DateTime, so StartDate starts with a value. The
            // nullable property becomes null only by a later assignment.
            sessionDateList.StartDate = StartDate;
            return sessionDateList;
        }
        #endregion
        #region Simple Properties
        private System.String _InternalKey;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        public System.String InternalKey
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
        
        private System.String _NavigationKey;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public System.String NavigationKey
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
        
        private Nullable<System.DateTime> _StartDate;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<System.DateTime> StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                // Lifted comparison: setting the same date, or null over null, raises no change
                // notifications. A date replacing null, or null replacing a date, is reported.
                if (_StartDate != value)
                {
                    ReportPropertyChanging("StartDate");
                    _StartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartDate");
                }
		    }
	    }

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [XmlIgnore()]
        [SoapIgnore()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetMeetingSessionListOutputSessionDatesToSessionDateList", "MobileGetMeetingSessionListOutput")]
        public MobileGetMeetingSessionListOutput SessionDates
        {
            get
            {
                // The relationship is looked up by its namespace-qualified name and the target
                // role name, and both strings must match the model metadata exactly or the lookup
                // fails at runtime. Value is null while no parent is linked.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetMeetingSessionListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetMeetingSessionListOutputSessionDatesToSessionDateList", "MobileGetMeetingSessionListOutput").Value;
            }
            // Assigning Value sets or replaces the parent link, and assigning null removes it. The
            // change goes through the relationship rather than a field on this class.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetMeetingSessionListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetMeetingSessionListOutputSessionDatesToSessionDateList", "MobileGetMeetingSessionListOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [Browsable(false)]
        [DataMember()]
        public EntityReference<MobileGetMeetingSessionListOutput> SessionDatesReference
        {
            get
            {
                // Returns the EntityReference object itself, so callers can call Load or check
                // IsLoaded on the link instead of only reading the parent.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetMeetingSessionListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetMeetingSessionListOutputSessionDatesToSessionDateList", "MobileGetMeetingSessionListOutput");
            }
            set
            {
                // Null is ignored, so this setter can never detach the parent; clearing goes
                // through SessionDates. A non-null value is handed to InitializeRelatedReference,
                // which joins a reference created outside this entity, such as one rebuilt by
                // DataContract deserialization, to this entity's RelationshipManager.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetMeetingSessionListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetMeetingSessionListOutputSessionDatesToSessionDateList", "MobileGetMeetingSessionListOutput", value);
                }
            }
        }

        #endregion

    }

    #endregion
    
    #endregion
}

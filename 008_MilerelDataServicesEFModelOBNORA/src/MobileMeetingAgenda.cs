/*
 * Holds one agenda entry as an Entity Framework entity, linked to at most one
 * MobileGetMeetingAgendaOutput. An entry carries a key, a navigation string, a description, a
 * string ID, start and end times, a location, a session string, a type, a speaker name, a title
 * and a meeting string. Scalar setters ignore assignments equal to the stored value. A real change
 * is bracketed by changing and changed reports around StructuralObject.SetValidValue. The two date
 * setters check presence before comparing values. The link lives in the RelationshipManager, not
 * in a field, and AgendaList and AgendaListReference reach it by the same relationship name and
 * role.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileMeetingAgenda")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileMeetingAgenda : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileMeetingAgenda object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="description">Initial value of the Description property.</param>
        /// <param name="iD">Initial value of the ID property.</param>
        /// <param name="endDate">Initial value of the EndDate property.</param>
        /// <param name="location">Initial value of the Location property.</param>
        /// <param name="sessionID">Initial value of the SessionID property.</param>
        /// <param name="type">Initial value of the Type property.</param>
        /// <param name="startDate">Initial value of the StartDate property.</param>
        /// <param name="speakerName">Initial value of the SpeakerName property.</param>
        /// <param name="title">Initial value of the Title property.</param>
        /// <param name="meetingId">Initial value of the MeetingId property.</param>
        public static MobileMeetingAgenda CreateMobileMeetingAgenda(global::System.String internalKey, global::System.String navigationKey, global::System.String description, global::System.String iD, global::System.DateTime endDate, global::System.String location, global::System.String sessionID, global::System.String type, global::System.DateTime startDate, global::System.String speakerName, global::System.String title, global::System.String meetingId)
        {
            // The twelve values pass through the setters in parameter order. The two DateTime
            // parameters are non-nullable, so a factory-built entry always has both StartDate and
            // EndDate set, even when the caller passes default(DateTime). All the string values,
            // ID included, may be null except the key. The agenda link is not set here.
            MobileMeetingAgenda mobileMeetingAgenda = new MobileMeetingAgenda();
            mobileMeetingAgenda.InternalKey = internalKey;
            mobileMeetingAgenda.NavigationKey = navigationKey;
            mobileMeetingAgenda.Description = description;
            // ID is a string, so the factory stores the text it is given as is. Because the field
            // starts null, a null argument is a no-op.
            mobileMeetingAgenda.ID = iD;
            mobileMeetingAgenda.EndDate = endDate;
            mobileMeetingAgenda.Location = location;
            mobileMeetingAgenda.SessionID = sessionID;
            mobileMeetingAgenda.Type = type;
            mobileMeetingAgenda.StartDate = startDate;
            mobileMeetingAgenda.SpeakerName = speakerName;
            mobileMeetingAgenda.Title = title;
            mobileMeetingAgenda.MeetingId = meetingId;
            return mobileMeetingAgenda;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// BusinessEntity Primary Key - Property wrapper for _InternalKey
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
                // The key field starts as null, so a null key on a fresh entry finds no change and
                // skips SetValidValue. Any other value is reported and stored.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false argument matches IsNullable=false. A null that replaces a stored
                    // key is refused instead of written.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// BusinessEntity Column for Navigation - Property wrapper for _NavigationKey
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
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            set
            {
                // Description, Location, SessionID, Type, SpeakerName, Title and MeetingId follow
                // this same pattern: comparison by content, with null accepted by the true
                // argument to SetValidValue.
                if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ID
        {
            get
            {
                return _ID;
            }
            set
            {
                // The comparison is ordinal and case-sensitive. Changing "a1" to "A1" counts as a
                // change and is reported.
                if (_ID != value)
                {
                    ReportPropertyChanging("ID");
                    _ID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ID");
                }
            }
        }
        private global::System.String _ID;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                global::System.DateTime? sourceValue = value;
                global::System.DateTime? destinationValue = _EndDate;
                // Presence is checked first, and values are compared only when both sides have
                // one. Null to null is no change, and null to a date is a change. Two dates count
                // as equal when their ticks match, since DateTime equality ignores Kind. A UTC and
                // a local time with the same ticks therefore raise no notification.
                if (!(sourceValue.HasValue == destinationValue.HasValue && (sourceValue.HasValue == false || sourceValue.GetValueOrDefault() == destinationValue.GetValueOrDefault())))
                {
                    ReportPropertyChanging("EndDate");
                    // SetValidValue is given the nullable value directly. A null clears the end
                    // time, in line with IsNullable=true on the attribute.
                    _EndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _EndDate;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Location
        {
            get
            {
                return _Location;
            }
            set
            {
                if (_Location != value)
                {
                    ReportPropertyChanging("Location");
                    _Location = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Location");
                }
            }
        }
        private global::System.String _Location;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SessionID
        {
            get
            {
                return _SessionID;
            }
            set
            {
                if (_SessionID != value)
                {
                    ReportPropertyChanging("SessionID");
                    _SessionID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionID");
                }
            }
        }
        private global::System.String _SessionID;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Type
        {
            get
            {
                return _Type;
            }
            set
            {
                // Type is a free string with no list of allowed values checked here. Any text, or
                // null, is stored when it differs.
                if (_Type != value)
                {
                    ReportPropertyChanging("Type");
                    _Type = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Type");
                }
            }
        }
        private global::System.String _Type;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                global::System.DateTime? sourceValue = value;
                global::System.DateTime? destinationValue = _StartDate;
                // Same presence-first test as EndDate. Nothing here checks that StartDate comes
                // before EndDate, so the two can be set in either order or left inconsistent.
                if (!(sourceValue.HasValue == destinationValue.HasValue && (sourceValue.HasValue == false || sourceValue.GetValueOrDefault() == destinationValue.GetValueOrDefault())))
                {
                    ReportPropertyChanging("StartDate");
                    _StartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _StartDate;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SpeakerName
        {
            get
            {
                return _SpeakerName;
            }
            set
            {
                // A repeated speaker name is skipped silently. A case or spacing difference counts
                // as a new value and is reported.
                if (_SpeakerName != value)
                {
                    ReportPropertyChanging("SpeakerName");
                    _SpeakerName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SpeakerName");
                }
            }
        }
        private global::System.String _SpeakerName;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Title
        {
            get
            {
                return _Title;
            }
            set
            {
                if (_Title != value)
                {
                    ReportPropertyChanging("Title");
                    _Title = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Title");
                }
            }
        }
        private global::System.String _Title;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MeetingId
        {
            get
            {
                return _MeetingId;
            }
            set
            {
                // MeetingId is held as text. Changes are reported under the exact property name,
                // so a rename must update both report strings.
                if (_MeetingId != value)
                {
                    ReportPropertyChanging("MeetingId");
                    _MeetingId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MeetingId");
                }
            }
        }
        private global::System.String _MeetingId;

        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetMeetingAgendaOutputAgendaListToMobileMeetingAgenda", "MobileGetMeetingAgendaOutput")]
        public MobileGetMeetingAgendaOutput AgendaList
        {
            get
            {
                // Returns the single MobileGetMeetingAgendaOutput this entry belongs to, found by
                // full relationship name and role. Both strings must match the attribute above.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetMeetingAgendaOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetMeetingAgendaOutputAgendaListToMobileMeetingAgenda", "MobileGetMeetingAgendaOutput").Value;
            }
            // Setting Value moves the entry to another MobileGetMeetingAgendaOutput, or detaches
            // it with null. It goes through the same reference object that AgendaListReference
            // exposes.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetMeetingAgendaOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetMeetingAgendaOutputAgendaListToMobileMeetingAgenda", "MobileGetMeetingAgendaOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileGetMeetingAgendaOutput> AgendaListReference
        {
            get
            {
                // Gives the reference object rather than its Value, looked up with the same
                // strings as AgendaList so both views stay on one link.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetMeetingAgendaOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetMeetingAgendaOutputAgendaListToMobileMeetingAgenda", "MobileGetMeetingAgendaOutput");
            }
            set
            {
                // A null assignment leaves the current reference untouched. Only a non-null
                // reference is initialized under the agenda relationship and role.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetMeetingAgendaOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetMeetingAgendaOutputAgendaListToMobileMeetingAgenda", "MobileGetMeetingAgendaOutput", value);
                }
            }
        }

        #endregion
    }
    
    #endregion
    
}

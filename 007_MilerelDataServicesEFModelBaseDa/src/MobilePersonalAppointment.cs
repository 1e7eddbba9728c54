/*
 * Defines an Entity Framework entity for an appointment keyed by a string InternalKey. It stores
 * start and end as strings, holds title, description and location text, and links to at most one
 * MobileICalendar. CreateMobilePersonalAppointment routes every argument through the public
 * setters, so initial values follow the same change-detection path as later edits. Scalar setters
 * skip equal values, wrap each store in the inherited change notifications, and check nullability
 * through StructuralObject.SetValidValue. The AppintmentList pair reads and writes the calendar
 * link through the RelationshipManager instead of a field.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobilePersonalAppointment")]
    [DataContractAttribute(IsReference=true)]
    [Serializable()]
    public class MobilePersonalAppointment : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobilePersonalAppointment object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="startDate">Initial value of the StartDate property.</param>
        /// <param name="endDate">Initial value of the EndDate property.</param>
        /// <param name="title">Initial value of the Title property.</param>
        /// <param name="description">Initial value of the Description property.</param>
        /// <param name="location">Initial value of the Location property.</param>
        public static MobilePersonalAppointment CreateMobilePersonalAppointment(global::System.String internalKey, global::System.String navigationKey, global::System.String startDate, global::System.String endDate, global::System.String title, global::System.String description, global::System.String location)
        {
            // All fields start null. A null internalKey therefore fails the setter's inequality
            // test, and the key stays null without SetValidValue raising an error.
            MobilePersonalAppointment mobilePersonalAppointment = new MobilePersonalAppointment();
            mobilePersonalAppointment.InternalKey = internalKey;
            mobilePersonalAppointment.NavigationKey = navigationKey;
            // Start and end are strings, so nothing here parses them or checks that EndDate falls
            // after StartDate. An end earlier than the start is stored exactly as given.
            mobilePersonalAppointment.StartDate = startDate;
            mobilePersonalAppointment.EndDate = endDate;
            mobilePersonalAppointment.Title = title;
            mobilePersonalAppointment.Description = description;
            mobilePersonalAppointment.Location = location;
            return mobilePersonalAppointment;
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
                // Ordinal, case-sensitive comparison; only a key with different characters
                // triggers the notifications.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw a ConstraintException for a null
                    // key, but only when the key actually changes.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; null until a non-null value is assigned.
        /// </summary>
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
                    // Passing true allows null, matching the nullable column.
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
        public global::System.String StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                // String inequality is ordinal, so "9:00" and "09:00" count as different even if
                // they mean the same time, and the change is reported.
                if (_StartDate != value)
                {
                    ReportPropertyChanging("StartDate");
                    // The text is kept verbatim in whatever format the caller supplies; null is
                    // accepted.
                    _StartDate = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StartDate");
                }
            }
        }
        private global::System.String _StartDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                if (_EndDate != value)
                {
                    ReportPropertyChanging("EndDate");
                    // Validated independently of StartDate; no relation between the two is
                    // enforced.
                    _EndDate = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EndDate");
                }
            }
        }
        private global::System.String _EndDate;
    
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
                    // Null is allowed, as for the other optional text columns.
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
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            set
            {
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
                    // Location is free text, stored as given.
                    _Location = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Location");
                }
            }
        }
        private global::System.String _Location;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileICalendarAppintmentListToMobilePersonalAppointment", "MobileICalendar")]
        [DataMemberAttribute()]
        public MobileICalendar AppintmentList
        {
            // XmlIgnore and SoapIgnore keep the calendar out of XML and SOAP serialization, while
            // DataMember includes it in DataContract output, where IsReference=true preserves
            // shared references.
            get
            {
                // Returns the MobileICalendar on the other end of the association, or null when
                // none is attached or it has not been loaded. The association and role strings
                // must match the model exactly.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileICalendar>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarAppintmentListToMobilePersonalAppointment", "MobileICalendar").Value;
            }
            // Assigning Value moves this appointment to another calendar, and assigning null
            // removes the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileICalendar>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarAppintmentListToMobilePersonalAppointment", "MobileICalendar").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileICalendar> AppintmentListReference
        {
            get
            {
                // Exposes the EntityReference itself, so callers can test IsLoaded or call Load
                // before reading AppintmentList.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileICalendar>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarAppintmentListToMobilePersonalAppointment", "MobileICalendar");
            }
            set
            {
                // A null assignment is ignored and leaves the existing reference in place. A
                // non-null value initializes the relationship, which is how DataContract
                // deserialization restores it.
                if (value != null)
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileICalendar>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarAppintmentListToMobilePersonalAppointment", "MobileICalendar", value);
                }
            }
        }

        #endregion

    }

    #endregion
}

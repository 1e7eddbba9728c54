/*
 * Defines an Entity Framework entity for a calendar result: a required string key, an optional
 * second key, an optional product identifier and an optional decimal count. It also has one link
 * to a parent MobileGetMeetingListingOutput and five related collections of events, meeting
 * topics, locations, event formats and personal appointments. The static factory fills the scalars
 * through their setters, so the compare-then-notify logic and nullability checks run for the
 * starting values. Each relationship property reaches the relationship manager with a fixed
 * association name and role name, and the getter and setter of each use the same strings. For XML,
 * each collection is written as a named wrapper element of typed items, and the parent link is
 * left out.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Contexts
    
    using System;
    using System.ComponentModel;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;

    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileICalendar")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileICalendar : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileICalendar object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        /// <param name="TotalCount">Initial value of the TotalCount property.</param>
        public static MobileICalendar CreateMobileICalendar(String InternalKey, String NavigationKey, String ProductID, Decimal TotalCount)
        {
            // Values go through the setters, not the fields; every field starts null, so a null
            // string argument equals the current value and is stored without running validation.
            MobileICalendar output = new MobileICalendar();
            output.InternalKey = InternalKey;
            output.NavigationKey = NavigationKey;
            output.ProductID = ProductID;
            // The Decimal argument converts to Nullable<Decimal>, so TotalCount is never null
            // straight after creation; passing 0 stores 0.
            output.TotalCount = TotalCount;
            return output;
        }

        #endregion
        #region Primitive Properties
        #region InternalKey Field
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        private String _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // The body runs only when the new string differs in content from the stored one,
                // so repeating the same key raises no change events.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Once the key holds text, assigning null reaches this call, which throws
                    // because the false flag marks the property as non-nullable.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }

        #endregion
        #region NavigationKey Field
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        private String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String NavigationKey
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
                    // The true flag allows null, so NavigationKey can be cleared.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }

        #endregion
        #region ProductID Field
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        private String _ProductID;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                if (_ProductID != value)
                {
                    ReportPropertyChanging("ProductID");
                    // ProductID is nullable as well and can be cleared to null.
                    _ProductID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductID");
                }
            }
        }

        #endregion
        #region TotalCount Field
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        private Nullable<Decimal> _TotalCount;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<Decimal> TotalCount
        {
            get
            {
                return _TotalCount;
            }
            set
            {
                // Nullable<Decimal> compares by numeric value: 1.0 and 1.00 are equal, so changing
                // only the scale raises no event, while null against 0 counts as a change.
                if (_TotalCount != value)
                {
                    ReportPropertyChanging("TotalCount");
                    // The decimal overload takes no nullability flag and stores the value as
                    // given.
                    _TotalCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalCount");
                }
            }
        }

        #endregion

        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()] [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetMeetingListingOutputICalMeetingListToMobileICalendar", "MobileGetMeetingListingOutput")]
        public MobileGetMeetingListingOutput ICalMeetingList
        {
            get
            {
                // Resolves the EntityReference for the parent association and returns its Value,
                // which is null when no parent is attached.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetMeetingListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingListingOutputICalMeetingListToMobileICalendar", "MobileGetMeetingListingOutput").Value;
            }
            // Writing Value replaces the parent link, and assigning null removes it.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetMeetingListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingListingOutputICalMeetingListToMobileICalendar", "MobileGetMeetingListingOutput").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileGetMeetingListingOutput> ICalMeetingListReference
        {
            get
            {
                // Returns the EntityReference object itself, under the same association and role
                // strings as ICalMeetingList, so callers can work with the link and not just the
                // parent entity.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetMeetingListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingListingOutputICalMeetingListToMobileICalendar", "MobileGetMeetingListingOutput");
            }
            set
            {
                // A null reference object is ignored; a non-null one is attached to this end of
                // the association with the same name pair the getter uses.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetMeetingListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingListingOutputICalMeetingListToMobileICalendar", "MobileGetMeetingListingOutput", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("EventList"), XmlArrayItem(ElementName="MobileIEvents", Type=typeof(MobileIEvents))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileICalendarEventListToMobileIEvents", "MobileIEvents")]
        public EntityCollection<MobileIEvents> EventList
        {
            get
            {
                // Returns the EventList collection for this association; XML writes it as an
                // EventList element containing MobileIEvents items.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileIEvents>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarEventListToMobileIEvents", "MobileIEvents");
            }
            set
            {
                // Null assignments are dropped without error, so a caller or deserializer setting
                // null leaves the current collection in place.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileIEvents>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarEventListToMobileIEvents", "MobileIEvents", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("TopicListCount"), XmlArrayItem(ElementName="MobileMeetingTopic", Type=typeof(MobileMeetingTopic))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileICalendarTopicListCountToMobileMeetingTopic", "MobileMeetingTopic")]
        public EntityCollection<MobileMeetingTopic> TopicListCount
        {
            get
            {
                // Holds MobileMeetingTopic entities, not a number; XML writes them inside a
                // TopicListCount element.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileMeetingTopic>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarTopicListCountToMobileMeetingTopic", "MobileMeetingTopic");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileMeetingTopic>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarTopicListCountToMobileMeetingTopic", "MobileMeetingTopic", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("LocationListCount"), XmlArrayItem(ElementName="MobileMeetingLocationList", Type=typeof(MobileMeetingLocationList))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileICalendarLocationListCountToMobileMeetingLocationList", "MobileMeetingLocationList")]
        public EntityCollection<MobileMeetingLocationList> LocationListCount
        {
            get
            {
                // Holds MobileMeetingLocationList entities, written to XML inside a
                // LocationListCount element.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileMeetingLocationList>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarLocationListCountToMobileMeetingLocationList", "MobileMeetingLocationList");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileMeetingLocationList>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarLocationListCountToMobileMeetingLocationList", "MobileMeetingLocationList", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("EventFormatListCount"), XmlArrayItem(ElementName="MobileEventFormat", Type=typeof(MobileEventFormat))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileICalendarEventFormatListCountToMobileEventFormat", "MobileEventFormat")]
        public EntityCollection<MobileEventFormat> EventFormatListCount
        {
            get
            {
                // Holds MobileEventFormat entities, written to XML inside an EventFormatListCount
                // element.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileEventFormat>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarEventFormatListCountToMobileEventFormat", "MobileEventFormat");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileEventFormat>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarEventFormatListCountToMobileEventFormat", "MobileEventFormat", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("AppintmentList"), XmlArrayItem(ElementName="MobilePersonalAppointment", Type=typeof(MobilePersonalAppointment))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileICalendarAppintmentListToMobilePersonalAppointment", "MobilePersonalAppointment")]
        public EntityCollection<MobilePersonalAppointment> AppintmentList
        {
            get
            {
                // The association name and the XML wrapper both use the spelling AppintmentList,
                // and the model and serialized data must use that exact string.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobilePersonalAppointment>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarAppintmentListToMobilePersonalAppointment", "MobilePersonalAppointment");
            }
            set
            {
                // As with the other collections, null is ignored and a non-null collection is
                // bound under the same association and role names as the getter.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobilePersonalAppointment>("Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendarAppintmentListToMobilePersonalAppointment", "MobilePersonalAppointment", value);
                }
            }
        }

        #endregion
    }

    #endregion


    #endregion
}

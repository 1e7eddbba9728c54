/*
 * Describes one event by a sponsor label, sponsor URL and product id as an Entity Framework entity
 * keyed by InternalKey, and links it to an owning CalendarResultItem. The factory passes all five
 * strings through the setters. Each setter compares old and new values and, only when they differ,
 * notifies the change tracker before and after storing. The owner can be reached as the
 * CalendarResultItem itself via EventItems or as the EntityReference via EventItemsReference. Both
 * read the same relationship through the relationship manager, so a change made through one is
 * seen by the other.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="EventItem")]
    [global::System.Serializable()]
    public class EventItem : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new EventItem object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="sponsorLabel">Initial value of the SponsorLabel property.</param>
        /// <param name="sponsorURL">Initial value of the SponsorURL property.</param>
        /// <param name="productID">Initial value of the ProductID property.</param>

        public static EventItem CreateEventItem(global::System.String internalKey, global::System.String navigationKey, global::System.String sponsorLabel, global::System.String sponsorURL, global::System.String productID)
        {
            // Of these five strings only InternalKey is non-nullable; a null for any of the others
            // is stored as null.
            EventItem eventItem = new EventItem();
            eventItem.InternalKey = internalKey;
            eventItem.NavigationKey = navigationKey;
            eventItem.SponsorLabel = sponsorLabel;
            eventItem.SponsorURL = sponsorURL;
            eventItem.ProductID = productID;
            return eventItem;
        }
        #endregion
        #region Primitive Properties

        /// <summary>
        /// EF tracks the object by this value, so it must be unique among EventItem entities in one
        /// context and set before the object is attached.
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
                // The guard keeps a repeated assignment of the same key from marking a tracked
                // entity as modified.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false makes null invalid, so SetValidValue throws rather than store
                    // it.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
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
                    this.ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SponsorLabel
        {
            get
            {
                return _SponsorLabel;
            }
            set
            {
                if (_SponsorLabel != value)
                {
                    this.ReportPropertyChanging("SponsorLabel");
                    _SponsorLabel = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SponsorLabel");
                }
            }
        }
        private global::System.String _SponsorLabel;
    
        /// <summary>
        /// Any string is stored here; nothing checks that SponsorURL is a well-formed URL.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SponsorURL
        {
            get
            {
                return _SponsorURL;
            }
            set
            {
                if (_SponsorURL != value)
                {
                    this.ReportPropertyChanging("SponsorURL");
                    _SponsorURL = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SponsorURL");
                }
            }
        }
        private global::System.String _SponsorURL;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                // Like the other strings, ProductID compares by content, so assigning "A1" over
                // "A1" sends no notifications and leaves a tracked entity unmodified.
                if (_ProductID != value)
                {
                    this.ReportPropertyChanging("ProductID");
                    _ProductID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ProductID");
                }
            }
        }
        private global::System.String _ProductID;

        #endregion
        #region Navigation Properties
    

        /// <summary>
        /// Despite its plural name, EventItems holds a single CalendarResultItem, the owner on the
        /// other end of the relationship; XmlIgnore and SoapIgnore leave it out of XML and SOAP
        /// output.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Xml.Serialization.XmlIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CalendarResultItemEventItemsToEventItem", "CalendarResultItem")]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.CalendarResultItem EventItems
        {
            get
            {
                // Returns null when this event is not related to a CalendarResultItem or the
                // reference has not been loaded.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.CalendarResultItem>("Milerel.DataServices.EF.Model.Base.DataModel.CalendarResultItemEventItemsToEventItem", "CalendarResultItem").Value;
            }
            // Assigning another CalendarResultItem moves the event to that owner; assigning null
            // detaches it from its current one.
            set
            {
               ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.CalendarResultItem>("Milerel.DataServices.EF.Model.Base.DataModel.CalendarResultItemEventItemsToEventItem", "CalendarResultItem").Value = value;
            }
        }
                /// <summary>
                /// Gives the EntityReference object itself, whose members work on the link without
                /// reading the owner; Browsable(false) hides it from designers.
                /// </summary>
                [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.CalendarResultItem> EventItemsReference
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.CalendarResultItem>("Milerel.DataServices.EF.Model.Base.DataModel.CalendarResultItemEventItemsToEventItem", "CalendarResultItem");
            }
            set
            {
                // A null argument is ignored, so clearing the link has to go through EventItems =
                // null instead.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.CalendarResultItem>("Milerel.DataServices.EF.Model.Base.DataModel.CalendarResultItemEventItemsToEventItem", "CalendarResultItem", value);
                }
            }
        }

        #endregion
    }

    #endregion
    
}

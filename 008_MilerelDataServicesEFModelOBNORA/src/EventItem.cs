/*
 * Holds one event row as a change-tracked Entity Framework object: five string properties, with
 * InternalKey as the entity key, plus a link to one CalendarResultItem. Each scalar setter runs
 * the same sequence: skip if the value is unchanged, call the partial Changing hook, report the
 * change to the tracker, validate and store the value, report completion, then call the partial
 * Changed hook. The two navigation properties keep no fields of their own. They read and write
 * through the relationship manager under one association name, so EventItems and
 * EventItemsReference see the same link.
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
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="EventItem")]
    public partial class EventItem : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new EventItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="SponsorLabel">Initial value of the SponsorLabel property.</param>
        /// <param name="SponsorURL">Initial value of the SponsorURL property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        public static EventItem CreateEventItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.String SponsorLabel, global::System.String SponsorURL, global::System.String ProductID)
        {
            // Fills each property through its setter rather than its field, so validation and
            // change reporting run for every argument. A null InternalKey equals the new object's
            // initial null, so that setter body is skipped and the non-null check in SetValidValue
            // is never reached.
            EventItem eventItem = new EventItem();
            eventItem.InternalKey = InternalKey;
            eventItem.NavigationKey = NavigationKey;
            eventItem.SponsorLabel = SponsorLabel;
            eventItem.SponsorURL = SponsorURL;
            eventItem.ProductID = ProductID;
            return eventItem;
        }
        #endregion
        #region Primitive Properties
        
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
                // String inequality compares content, so assigning "A1" over "A1" raises no
                // notifications and leaves the entity unmodified.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    // The tracker takes the current value as the original at this call, so it has
                    // to come before the field is overwritten.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue reject null, matching the key's
                    // IsNullable=false mapping. A null value throws here, after the Changing
                    // report but before the store, so the field keeps its old value.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // Runs after both tracker reports, so an implementation sees the newly stored
                    // value.
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        /// <summary>
        /// Partial hooks: unless another part of this partial class implements them, these calls
        /// have no effect.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // True lets null through, matching IsNullable=true. Setting null over "X"
                    // still counts as a change and is reported.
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnSponsorLabelChanging(value);
                    ReportPropertyChanging("SponsorLabel");
                    // Nullable string with no length or content check here.
                    _SponsorLabel = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SponsorLabel");
                    OnSponsorLabelChanged();
                }
            }
        }
        private global::System.String _SponsorLabel;
        partial void OnSponsorLabelChanging(global::System.String value);
        partial void OnSponsorLabelChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnSponsorURLChanging(value);
                    ReportPropertyChanging("SponsorURL");
                    // Stored as plain text: nothing here checks that the value forms a URL.
                    _SponsorURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SponsorURL");
                    OnSponsorURLChanged();
                }
            }
        }
        private global::System.String _SponsorURL;
        partial void OnSponsorURLChanging(global::System.String value);
        partial void OnSponsorURLChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                if (_ProductID != value)
                {
                    OnProductIDChanging(value);
                    ReportPropertyChanging("ProductID");
                    // ProductID is a string, so "007" and "7" are different values and both are
                    // stored without a numeric check.
                    _ProductID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductID");
                    OnProductIDChanged();
                }
            }
        }
        private global::System.String _ProductID;
        partial void OnProductIDChanging(global::System.String value);
        partial void OnProductIDChanged();

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CalendarResultItemEventItemsToEventItem", "CalendarResultItem")]
        public CalendarResultItem EventItems
        {
            get
            {
                // Fetches the reference end for the CalendarResultItem role on each call and
                // returns its Value, which is null when no CalendarResultItem is linked.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CalendarResultItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CalendarResultItemEventItemsToEventItem", "CalendarResultItem").Value;
            }
            // Assigning an item re-points this event to it, and assigning null removes the link.
            // The change also shows through EventItemsReference, since both use the same end.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CalendarResultItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CalendarResultItemEventItemsToEventItem", "CalendarResultItem").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<CalendarResultItem> EventItemsReference
        {
            // Returns the EntityReference itself, so callers can inspect or load the link.
            // BrowsableAttribute(false) hides it from property grids, and DataMember lets
            // DataContract serialization carry it.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CalendarResultItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CalendarResultItemEventItemsToEventItem", "CalendarResultItem");
            }
            set
            {
                // A null value is ignored, leaving the current reference in place. A non-null
                // reference is attached to this entity's relationship manager, as when a
                // deserializer restores the member.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CalendarResultItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CalendarResultItemEventItemsToEventItem", "CalendarResultItem", value);
                }
            }
        }

        #endregion
    }

    #endregion
}

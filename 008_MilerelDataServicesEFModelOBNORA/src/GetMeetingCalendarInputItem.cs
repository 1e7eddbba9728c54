/*
 * Holds one keyed entry with a key, a navigation key and an item ID, and links it to a
 * GetMeetingCalendarInput through five separate associations; Entity Framework tracks its changes.
 * Each scalar setter first compares the new value with its backing field. Only when they differ
 * does it raise the inherited changing notification, check the value with
 * StructuralObject.SetValidValue, store it and raise the changed notification, so the tracker sees
 * the old and new values in that order. Each association appears twice: once as the parent object,
 * and once as the EntityReference that holds it. Both are looked up by the same relationship name
 * in the RelationshipManager.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using System.ComponentModel;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMeetingCalendarInputItem")]
    [DataContractAttribute(IsReference=true)]
    public class GetMeetingCalendarInputItem : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMeetingCalendarInputItem object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="itemID">Initial value of the ItemID property.</param>
        public static GetMeetingCalendarInputItem CreateGetMeetingCalendarInputItem(global::System.String internalKey, global::System.String navigationKey, global::System.String itemID)
        {
            // Builds the object with its parameterless constructor and then assigns through the
            // public setters, so each value goes through the same comparison and notifications as
            // any later assignment. The fields start null, so passing null for itemID or
            // navigationKey leaves the field unchanged and raises no notification, because null
            // equals null.
            GetMeetingCalendarInputItem getMeetingCalendarInputItem = new GetMeetingCalendarInputItem();
            getMeetingCalendarInputItem.InternalKey = internalKey;
            getMeetingCalendarInputItem.NavigationKey = navigationKey;
            getMeetingCalendarInputItem.ItemID = itemID;
            return getMeetingCalendarInputItem;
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
                // String inequality compares text, not references, so assigning an equal string
                // raises no notifications and marks nothing as modified. The comparison runs
                // before SetValidValue, so a null assigned while the key is still null never
                // reaches the check below.
                if (_InternalKey != value)
                {
                    // Must run before the field is overwritten, so the change tracker can record
                    // the value being replaced.
                    ReportPropertyChanging("InternalKey");
                    // The false argument declares the key non-nullable, so SetValidValue throws on
                    // null instead of returning it, and the field keeps its previous value.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Raised only after the store, so anything reacting to the change reads the
                    // new key.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing fields for the three scalar properties. All start null and are meant to change
        /// only through the setters, which keep them in step with change tracking.
        /// </summary>
        private global::System.String _InternalKey;
        private global::System.String _NavigationKey;
        private global::System.String _ItemID;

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
                // Same comparison as the key setter; a null replacing text counts as a change and
                // is reported.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // The true argument lets SetValidValue pass null through, so clearing
                    // NavigationKey stores null rather than throwing.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ItemID
        {
            get
            {
                return _ItemID;
            }
            set
            {
                // Equal text, including null over null, skips both notifications and the store.
                if (_ItemID != value)
                {
                    ReportPropertyChanging("ItemID");
                    // Nullable like NavigationKey, so null is stored as is.
                    _ItemID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ItemID");
                }
            }
        }

        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingCalendarInputSelectedSponsorsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput")]
        public GetMeetingCalendarInput SelectedSponsors
        {
            get
            {
                // Reads Value from the EntityReference for the sponsors association. It is null
                // when no parent has been attached or loaded on that link.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedSponsorsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput").Value;
            }
            // Assigning Value sets or replaces the parent on this association only, and assigning
            // null removes the link. The five associations are stored separately, so
            // SelectedSponsors and SelectedTopics can point to different GetMeetingCalendarInput
            // objects.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedSponsorsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetMeetingCalendarInput> SelectedSponsorsReference
        {
            get
            {
                // Returns the EntityReference itself rather than its Value, so callers can load
                // the link or read its key without fetching the parent object.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedSponsorsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput");
            }
            set
            {
                // A null assignment is ignored and the existing reference stays in place. Only a
                // non-null EntityReference reaches InitializeRelatedReference, which binds it to
                // this object under this association, as when a DataContract deserializer sets
                // this member.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedSponsorsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingCalendarInputSelectedEventFormatsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput")]
        public GetMeetingCalendarInput SelectedEventFormats
        {
            get
            {
                // Same as SelectedSponsors but over the event-formats association; changing one
                // link does not touch the other.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedEventFormatsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput").Value;
            }
            // Replaces or, with null, removes only the event-formats parent.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedEventFormatsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetMeetingCalendarInput> SelectedEventFormatsReference
        {
            get
            {
                // The EntityReference behind SelectedEventFormats.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedEventFormatsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput");
            }
            set
            {
                // Null is ignored here as well, leaving the current reference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedEventFormatsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingCalendarInputSelectedTopicsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput")]
        public GetMeetingCalendarInput SelectedTopics
        {
            get
            {
                // Parent on the topics association, null until one is attached or loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedTopicsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput").Value;
            }
            // Affects only the topics link; the other four parents stay as they are.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedTopicsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetMeetingCalendarInput> SelectedTopicsReference
        {
            get
            {
                // The EntityReference behind SelectedTopics.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedTopicsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput");
            }
            set
            {
                // Null is ignored; only a non-null reference is bound to this object.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedTopicsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingCalendarInputSelectedCreditsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput")]
        public GetMeetingCalendarInput SelectedCredits
        {
            get
            {
                // Parent on the credits association, read from its own EntityReference.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedCreditsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput").Value;
            }
            // Sets or clears only the credits parent.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedCreditsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetMeetingCalendarInput> SelectedCreditsReference
        {
            get
            {
                // The EntityReference behind SelectedCredits.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedCreditsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput");
            }
            set
            {
                // Null is ignored; a non-null reference is bound under the credits association.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedCreditsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingCalendarInputSelectedLocationsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput")]
        public GetMeetingCalendarInput SelectedLocations
        {
            get
            {
                // Parent on the locations association, null when none is linked.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedLocationsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput").Value;
            }
            // Sets or clears only the locations parent.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedLocationsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<GetMeetingCalendarInput> SelectedLocationsReference
        {
            get
            {
                // The EntityReference behind SelectedLocations.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedLocationsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput");
            }
            set
            {
                // Null is ignored; a non-null reference is bound under the locations association.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarInputSelectedLocationsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput", value);
                }
            }
        }

        #endregion

    }
}

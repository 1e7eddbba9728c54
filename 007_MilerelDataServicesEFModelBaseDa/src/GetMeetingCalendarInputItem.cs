/*
 * Holds one selectable entry, a key pair plus an ItemID string, that a GetMeetingCalendarInput
 * reaches through five separate relationships for sponsors, event formats, topics, credits and
 * locations. Every scalar setter returns early on an equal value. Otherwise it runs a partial
 * Changing hook, ReportPropertyChanging, a SetValidValue write, ReportPropertyChanged and a
 * partial Changed hook, in that order. Relationship properties keep no field of their own: each
 * access asks the RelationshipManager for the EntityReference named by a relationship string and
 * the target role GetMeetingCalendarInput. InternalKey is the entity key and the only property
 * here that refuses null.
 */
#pragma warning disable 1591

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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMeetingCalendarInputItem")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class GetMeetingCalendarInputItem : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMeetingCalendarInputItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ItemID">Initial value of the ItemID property.</param>
        public static GetMeetingCalendarInputItem CreateGetMeetingCalendarInputItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ItemID)
        {
            // Builds the item through its public setters rather than the backing fields, so the
            // factory values get the same null check and change reporting as any later assignment.
            GetMeetingCalendarInputItem getMeetingCalendarInputItem = new GetMeetingCalendarInputItem();
            // InternalKey goes first: a null key makes SetValidValue throw a ConstraintException
            // here, before NavigationKey or ItemID are assigned, and no object is returned.
            getMeetingCalendarInputItem.InternalKey = InternalKey;
            getMeetingCalendarInputItem.NavigationKey = NavigationKey;
            getMeetingCalendarInputItem.ItemID = ItemID;
            // The returned item has no relationships yet; it is tied to a GetMeetingCalendarInput
            // afterwards through one of the Selected navigation properties or their Reference
            // counterparts.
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
                // String inequality compares ordinally by value, so assigning the current value,
                // or null over null, returns without any hook or change report; assigning "B" over
                // "A" runs the full sequence.
                if (_InternalKey != value)
                {
                    // Called with the incoming value while the old one is still stored; if no
                    // declaration of the partial class implements this hook, the call and the
                    // evaluation of its argument are dropped.
                    OninternalKeyChanging(value);
                    // The name string must equal the property's own name, since it tells change
                    // tracking which member is about to change; it runs before the write so the
                    // old value is still in the field.
                    ReportPropertyChanging("InternalKey");
                    // isNullable is false, so a null value throws a ConstraintException and
                    // _InternalKey keeps its previous value; any non-null string is stored.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Reported only after the field holds the new value, so anything reacting to
                    // the notification reads the updated key through the getter.
                    ReportPropertyChanged("InternalKey");
                    // Last step; a hook implemented here sees the change already stored and
                    // already reported.
                    OninternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Entity key value; null on a fresh instance until the factory or the setter assigns it,
        /// and never set back to null through the setter.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Bodyless partial declarations; another declaration of this partial class may implement
        /// them to check or react to key changes without editing the setter.
        /// </summary>
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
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
                // Same guard and call order as InternalKey, but this property is not part of the
                // entity key.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // isNullable is true, so null is stored as is and NavigationKey can be cleared
                    // without an exception.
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
                // Equal values, including two nulls, skip the hooks and reports entirely.
                if (_ItemID != value)
                {
                    OnItemIDChanging(value);
                    ReportPropertyChanging("ItemID");
                    // Accepts null and any string content; no format or length check is applied to
                    // the identifier.
                    _ItemID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ItemID");
                    OnItemIDChanged();
                }
            }
        }
        /// <summary>
        /// Plain backing field; the string is not parsed or matched against related entities
        /// anywhere in this class.
        /// </summary>
        private global::System.String _ItemID;
        partial void OnItemIDChanging(global::System.String value);
        partial void OnItemIDChanged();

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingCalendarInputSelectedSponsorsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput")]
        public GetMeetingCalendarInput SelectedSponsors
        {
            // This is a single parent reference: the getter fetches the EntityReference for the
            // sponsors relationship on each access and returns its Value, which is null while no
            // GetMeetingCalendarInput is related.
            get
            {
                // The relationship string repeats the namespace and relationship name from the
                // attribute above, joined by a dot, and the role string is the target end; both
                // must change together with the model.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedSponsorsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput").Value;
            }
            // Assigning an input sets the reference's Value and relates this item to it on the
            // sponsors relationship; assigning null removes that relationship.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedSponsorsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput").Value = value;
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
                // Returns the EntityReference itself rather than the related object, so callers
                // can use members such as Load or EntityKey on it.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedSponsorsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput");
            }
            set
            {
                // Null is ignored and the current reference stays; a non-null reference, for
                // example one rebuilt by DataContract deserialization of this DataMember, is bound
                // to this entity through InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedSponsorsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingCalendarInputSelectedEventFormatsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput")]
        public GetMeetingCalendarInput SelectedEventFormats
        {
            get
            {
                // Same lookup as SelectedSponsors but on the event-formats relationship; the
                // relationships are independent, so nothing here stops one item from pointing at
                // different inputs through each of them.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedEventFormatsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput").Value;
            }
            // Writing null here clears only the event-formats link; the other four relationships
            // keep their values.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedEventFormatsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput").Value = value;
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
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedEventFormatsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput");
            }
            set
            {
                // Non-null references are initialized against the event-formats relationship name;
                // null leaves the current reference untouched.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedEventFormatsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingCalendarInputSelectedTopicsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput")]
        public GetMeetingCalendarInput SelectedTopics
        {
            get
            {
                // Reads the parent on the topics relationship; null when the item has not been
                // related there.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedTopicsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedTopicsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput").Value = value;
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
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedTopicsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput");
            }
            set
            {
                // Same null guard as the other Reference setters, bound to the topics
                // relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedTopicsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingCalendarInputSelectedCreditsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput")]
        public GetMeetingCalendarInput SelectedCredits
        {
            get
            {
                // Parent on the credits relationship; this is a GetMeetingCalendarInput, not a
                // credit entity, and the getter returns null when unset.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedCreditsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedCreditsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput").Value = value;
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
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedCreditsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput");
            }
            set
            {
                // Null is skipped; a non-null reference is attached under the credits relationship
                // name.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedCreditsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingCalendarInputSelectedLocationsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput")]
        public GetMeetingCalendarInput SelectedLocations
        {
            get
            {
                // Parent on the locations relationship, read through the same RelationshipManager
                // lookup.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedLocationsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedLocationsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput").Value = value;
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
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedLocationsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput");
            }
            set
            {
                // Last of the five reference setters; null is ignored, and a non-null value is
                // bound to the locations relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingCalendarInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarInputSelectedLocationsToGetMeetingCalendarInputItem", "GetMeetingCalendarInput", value);
                }
            }
        }

        #endregion

    }

    #endregion

    
}
#pragma warning restore 1591

/*
 * Represents one entry of the meeting navigation bar output as an Entity Framework entity: a
 * required string key, an optional second key, an item identifier, a description, a nullable count
 * and a parent item identifier. The scalar setters share one path. An unchanged value returns
 * early; otherwise the Changing hook and change report run, SetValidValue stores the value, and
 * the Changed report and hook follow. Five pairs of navigation properties form the single-valued
 * end of the five relationships whose collection ends live in GetMeetingNavigationBarOutput. One
 * member of each pair yields the parent, the other the EntityReference that holds it; the
 * relationship and role strings must match those in GetMeetingNavigationBarOutput for both sides
 * to name the same link.
 */
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel {
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMeetingNavigationBarOutputItem")]
    public partial class GetMeetingNavigationBarOutputItem : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {

        #region Factory Method
    
        /// <summary>
        /// Create a new GetMeetingNavigationBarOutputItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ItemId">Initial value of the ItemId property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="Count">Initial value of the Count property.</param>
        /// <param name="ParentItemId">Initial value of the ParentItemId property.</param>
        public static GetMeetingNavigationBarOutputItem CreateGetMeetingNavigationBarOutputItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ItemId, global::System.String Description, global::System.Int32 Count, global::System.String ParentItemId)
        {
            // New instances start with every field null, so each assignment below counts as a
            // change and runs the full setter path, except where the argument is itself null.
            GetMeetingNavigationBarOutputItem getMeetingNavigationBarOutputItem = new GetMeetingNavigationBarOutputItem();
            // A null InternalKey equals the null default, so the setter returns before
            // SetValidValue can reject it and the key is left null.
            getMeetingNavigationBarOutputItem.InternalKey = InternalKey;
            getMeetingNavigationBarOutputItem.NavigationKey = NavigationKey;
            getMeetingNavigationBarOutputItem.ItemId = ItemId;
            getMeetingNavigationBarOutputItem.Description = Description;
            // The int argument widens to the nullable property; for Count = 0 the setter compares
            // null != 0, which is true, and stores 0, so a factory-built item never has a null
            // count.
            getMeetingNavigationBarOutputItem.Count = Count;
            // Stored as given; nothing in this class compares ParentItemId with another item's
            // ItemId or checks that such an item exists.
            getMeetingNavigationBarOutputItem.ParentItemId = ParentItemId;
            return getMeetingNavigationBarOutputItem;
        }

        #endregion

        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Strings compare by value here, so an equal string in another instance is treated
                // as no change and no hooks or reports fire.
                if (_InternalKey != value)
                {
                    // Partial hook that runs before anything changes, so an implementation in
                    // another part of this partial class can still read the old _InternalKey;
                    // without one the call does nothing.
                    OnInternalKeyChanging(value);
                    // Keep the store between the two reports: listeners learn of the change while
                    // the old value is still in place and again once the new one is.
                    ReportPropertyChanging("InternalKey");
                    // The false argument marks the entity key as non-nullable, as IsNullable=false
                    // declares, so assigning null to a key that holds a value throws instead of
                    // storing it.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field of the entity key; in this class it is written only through the setter
        /// above.
        /// </summary>
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Null assigned over a null field is no change and returns early, just as for the
                // key.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true permits null, so unlike InternalKey this value can be cleared.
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ItemId
        {
            get
            {
                return _ItemId;
            }
            set
            {
                // Same value comparison and notification order as the keys; an unchanged ItemId
                // fires nothing.
                if (_ItemId != value)
                {
                    OnItemIdChanging(value);
                    ReportPropertyChanging("ItemId");
                    // Nullable like the other non-key strings, so an item may carry no ItemId at
                    // all.
                    _ItemId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ItemId");
                    OnItemIdChanged();
                }
            }
        }
        private global::System.String _ItemId;
        partial void OnItemIdChanging(global::System.String value);
        partial void OnItemIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnDescriptionChanging(value);
                    ReportPropertyChanging("Description");
                    // The true argument only decides whether null is allowed; any string, empty
                    // included, is stored as given.
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                    OnDescriptionChanged();
                }
            }
        }
        private global::System.String _Description;
        partial void OnDescriptionChanging(global::System.String value);
        partial void OnDescriptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> Count
        {
            get
            {
                return _Count;
            }
            set
            {
                // The comparison is lifted to nullable: null != 5 is true, 5 != 5 is false and
                // null != null is false, so only a real change among null and integer values fires
                // the hooks.
                if (_Count != value)
                {
                    OnCountChanging(value);
                    ReportPropertyChanging("Count");
                    // The nullable overload accepts null as readily as a number, and nothing here
                    // limits the range, so negative counts are stored as given.
                    _Count = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Count");
                    OnCountChanged();
                }
            }
        }
        /// <summary>
        /// Null until set; an item made with new rather than the factory keeps a null count.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _Count;
        partial void OnCountChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnCountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ParentItemId
        {
            get
            {
                return _ParentItemId;
            }
            set
            {
                // Same value check as the other strings; ParentItemId can move to or from null.
                if (_ParentItemId != value)
                {
                    OnParentItemIdChanging(value);
                    ReportPropertyChanging("ParentItemId");
                    // Nullable like ItemId, so an item with no parent id is stored without
                    // complaint.
                    _ParentItemId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParentItemId");
                    OnParentItemIdChanged();
                }
            }
        }
        private global::System.String _ParentItemId;
        partial void OnParentItemIdChanging(global::System.String value);
        partial void OnParentItemIdChanged();

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingNavigationBarOutputNavigationBarSponsorItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput")]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput NavigationBarSponsorItems
        {
            // XmlIgnore leaves this back-reference out of XML output so serializing a parent with
            // its items doesn't loop item to parent to item; data-contract output keeps it, and
            // IsReference on both classes writes the parent once and points back to it.
            get
            {
                // Unwraps the EntityReference for the sponsor relationship and returns its parent,
                // which is null while the item isn't linked through that relationship.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarSponsorItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput").Value;
            }
            // Assigning through Value links the item to that parent on the sponsor relationship,
            // or unlinks it when null; the parent's NavigationBarSponsorItems collection names the
            // same relationship, so both ends describe the same link.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarSponsorItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput> NavigationBarSponsorItemsReference
        {
            get
            {
                // Returns the EntityReference object itself rather than the parent, giving callers
                // the reference's own members; Browsable(false) keeps it out of designer property
                // lists.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarSponsorItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput");
            }
            set
            {
                // Null is ignored; a non-null reference is installed by InitializeRelatedReference
                // as this end of the relationship, the route taken when a deserializer sets this
                // property.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarSponsorItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingNavigationBarOutputNavigationBarEventFormatItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput")]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput NavigationBarEventFormatItems
        {
            get
            {
                // Same as the sponsor pair but on the event-format relationship; the five
                // references are independent, so one item can point to a parent through any of
                // them, or through several at once.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarEventFormatItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput").Value;
            }
            // Setting this parent leaves the item's other four references untouched.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarEventFormatItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput> NavigationBarEventFormatItemsReference
        {
            get
            {
                // EntityReference for the event-format relationship, separate from the sponsor
                // reference above.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarEventFormatItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput");
            }
            set
            {
                // Null is ignored, as for the sponsor reference.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarEventFormatItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingNavigationBarOutputNavigationBarTopicItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput")]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput NavigationBarTopicItems
        {
            get
            {
                // Parent on the topic relationship, null while the item has no link through it.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarTopicItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput").Value;
            }
            // Linking or unlinking here affects only the parent's NavigationBarTopicItems list.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarTopicItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput> NavigationBarTopicItemsReference
        {
            get
            {
                // EntityReference for the topic relationship, exposed so callers can work with the
                // reference rather than the parent.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarTopicItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput");
            }
            set
            {
                // Null is ignored; a non-null value becomes the topic end of the relationship.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarTopicItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingNavigationBarOutputNavigationBarCeCreditItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput")]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput NavigationBarCeCreditItems
        {
            get
            {
                // Parent on the CE credit relationship, null while the item has no link through
                // it.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarCeCreditItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput").Value;
            }
            // Only the parent's NavigationBarCeCreditItems list reflects this assignment.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarCeCreditItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput> NavigationBarCeCreditItemsReference
        {
            get
            {
                // EntityReference for the CE credit relationship, hidden from designers like the
                // others.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarCeCreditItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput");
            }
            set
            {
                // Null is ignored; a non-null value becomes the CE credit end of the relationship.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarCeCreditItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingNavigationBarOutputNavigationBarLocationItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput")]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput NavigationBarLocationItems
        {
            get
            {
                // Parent on the location relationship, the last of the five, null while the item
                // has no link through it.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarLocationItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput").Value;
            }
            // Only the parent's NavigationBarLocationItems list reflects this assignment.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarLocationItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput> NavigationBarLocationItemsReference
        {
            get
            {
                // EntityReference for the location relationship.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarLocationItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput");
            }
            set
            {
                // Null is ignored; a non-null value is installed as the location end of the
                // relationship.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarLocationItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput", value);
                }
            }
        }

        #endregion

    }
}

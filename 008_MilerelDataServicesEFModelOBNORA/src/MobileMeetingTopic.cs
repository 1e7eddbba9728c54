// Entity class that this model names; it was declared only in the Base model, from which it is taken.


namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// Client Data class containing the fields and relationships defined in the MobileMeetingTopic Entity of the DataModel
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileMeetingTopic")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class MobileMeetingTopic : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileMeetingTopic object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
		/// <param name="Code">Initial value of the Code property.</param>
		/// <param name="Description">Initial value of the Description property.</param>
		/// <param name="Count">Initial value of the Count property.</param>
        public static MobileMeetingTopic CreateMobileMeetingTopic(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Code, global::System.String Description, global::System.Int32 Count)
        {
            // Each argument goes through its property setter rather than the backing field, so the
            // topic is checked and notified as if each value were assigned one by one. A null
            // InternalKey throws on the next line, and no topic is returned.
            MobileMeetingTopic mobileMeetingTopic = new MobileMeetingTopic();
            mobileMeetingTopic.InternalKey = InternalKey;
            mobileMeetingTopic.NavigationKey = NavigationKey;
            mobileMeetingTopic.Code = Code;
            mobileMeetingTopic.Description = Description;
            // The Int32 argument becomes a non-null Nullable<Int32>, so topics made here never
            // start with a null Count. A topic made with new keeps a null Count until one is
            // assigned.
            mobileMeetingTopic.Count = Count;
            // Nothing here attaches the new topic to a context or relates it to other entities; it
            // carries only the values set above.
            return mobileMeetingTopic;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                // Returns the field directly, with no validation or loading on read.
                return _InternalKey;
            }
            set
            {
                // Strings compare by value, so reassigning the same key raises no notices and an
                // unchanged key never marks the entity as modified.
                if (_InternalKey != value)
                {
                    // Raised before the field changes so tracking sees the old value. Keep this
                    // call, the assignment and the changed notice below in this order.
                    ReportPropertyChanging("InternalKey");
                    // The false flag rejects null with a ConstraintException, in line with
                    // IsNullable=false and EntityKeyProperty=true on the attribute. A key can
                    // never be set back to null through this property.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the key. It is null on a topic built with new until the key setter
        /// runs.
        /// </summary>
        private global::System.String _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    ReportPropertyChanging("NavigationKey");
                    // This is a nullable string: the true flag lets null through, the same rule
                    // used for Code and Description.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Code
        {
            get
            {
                return _Code;
            }
            set
            {
                if (_Code != value)
                {
                    ReportPropertyChanging("Code");
                    // Code is nullable in the model, so clearing it is allowed. Going from a value
                    // to null still counts as a change and raises both notices.
                    _Code = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Code");
                }
            }
        }
        private global::System.String _Code;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> Count
        {
            get
            {
                return _Count;
            }
            set
            {
                // This is a lifted comparison. Changing from null to 3, or from 3 to null, counts
                // as a change; null to null does not.
                if (_Count != value)
                {
                    ReportPropertyChanging("Count");
                    // This overload has no nullability flag, and null passes through unchanged, in
                    // line with IsNullable=true.
                    _Count = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Count");
                }
            }
        }
        /// <summary>
        /// Nullable backing field for Count; it starts out null.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _Count;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileICalendarTopicListCountToMobileMeetingTopic", "MobileICalendar")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendar TopicListCount
        {
            get
            {
                // Follows the relationship in which MobileICalendar is the other end. Value is
                // null when there is no related calendar or the reference has not been loaded yet.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendar>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendarTopicListCountToMobileMeetingTopic", "MobileICalendar").Value;
            }
            // Assigning through Value rewires the relationship, so the other end sees this topic
            // added. Assigning null removes the link.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendar>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendarTopicListCountToMobileMeetingTopic", "MobileICalendar").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendar> TopicListCountReference
        {
            get
            {
                // Returns the EntityReference itself so callers can Load it or read its EntityKey.
                // The same object backs TopicListCount.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendar>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendarTopicListCountToMobileMeetingTopic", "MobileICalendar");
            }
            set
            {
                // Null is skipped, so this setter cannot clear the link. A non-null reference,
                // such as one a deserializer supplies, is attached through
                // InitializeRelatedReference rather than by copying its Value.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendar>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendarTopicListCountToMobileMeetingTopic", "MobileICalendar", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileIEventsTopicListToMobileMeetingTopic", "MobileIEvents")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEvents TopicList
        {
            get
            {
                // Reads the MobileIEvents entity through a relationship separate from the calendar
                // one, so a topic can be tied to a calendar, an events entity, both or neither.
                // Null means no related entity, or one not yet loaded.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEvents>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsTopicListToMobileMeetingTopic", "MobileIEvents").Value;
            }
            // As with the calendar setter, assigning rewires only this relationship and leaves
            // TopicListCount untouched.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEvents>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsTopicListToMobileMeetingTopic", "MobileIEvents").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEvents> TopicListReference
        {
            get
            {
                // The EntityReference for the events relationship. It is the object behind
                // TopicList and offers Load and EntityKey.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEvents>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsTopicListToMobileMeetingTopic", "MobileIEvents");
            }
            set
            {
                // Null input is ignored; only a non-null reference is registered with the
                // relationship manager.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEvents>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsTopicListToMobileMeetingTopic", "MobileIEvents", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileMeetingTopicSubcodeListToMobileMeetingSubtopic", "MobileMeetingSubtopic")]
        [global::System.Xml.Serialization.XmlArrayAttribute("SubcodeList")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="MobileMeetingSubtopic", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSubtopic))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSubtopic> SubcodeList
        {
            // This is the only navigation end here serialized to XML, as a SubcodeList array of
            // MobileMeetingSubtopic elements. The subtopic's back reference is marked XmlIgnore,
            // so XML output runs from a topic down to its subtopics and not back.
            get
            {
                // Returns the live collection for the relationship whose other end is
                // MobileMeetingSubtopic.SubcodeList. Adding a subtopic here sets that subtopic's
                // SubcodeList to this topic, and removing it clears that reference. The collection
                // may be empty until it is loaded.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSubtopic>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingTopicSubcodeListToMobileMeetingSubtopic", "MobileMeetingSubtopic");
            }
            set
            {
                // A null collection is ignored. A non-null one, such as a deserialized list, is
                // handed to InitializeRelatedCollection as a whole rather than merged item by item
                // into the current collection.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSubtopic>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingTopicSubcodeListToMobileMeetingSubtopic", "MobileMeetingSubtopic", value);
                }
            }
        }

        #endregion
    }
}

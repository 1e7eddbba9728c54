// Entity class that this model names; it was declared only in the Base model, from which it is taken.


namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// Client Data class containing the fields and relationships defined in the MobileMeetingSubtopic Entity of the DataModel
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileMeetingSubtopic")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class MobileMeetingSubtopic : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileMeetingSubtopic object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
		/// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
		/// <param name="Code">Initial value of the Code property.</param>
		/// <param name="Description">Initial value of the Description property.</param>
		/// <param name="Count">Initial value of the Count property.</param>
        public static MobileMeetingSubtopic CreateMobileMeetingSubtopic(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Code, global::System.String Description, global::System.Int32 Count)
        {
            // The factory sets each value through its property setter, not the backing field, so
            // every value gets the same null check and change notices as a later assignment. For
            // example, a null InternalKey makes the assignment on the next line throw, and no
            // object is returned.
            MobileMeetingSubtopic mobileMeetingSubtopic = new MobileMeetingSubtopic();
            mobileMeetingSubtopic.InternalKey = InternalKey;
            mobileMeetingSubtopic.NavigationKey = NavigationKey;
            mobileMeetingSubtopic.Code = Code;
            mobileMeetingSubtopic.Description = Description;
            // Count arrives as a plain Int32 and is widened to the nullable property type. A
            // subtopic made here therefore always starts with a non-null Count: passing 0 gives
            // Count == 0, not null.
            mobileMeetingSubtopic.Count = Count;
            return mobileMeetingSubtopic;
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
                return _InternalKey;
            }
            set
            {
                // String != compares by value, so assigning an equal key (for instance "A1" again)
                // raises neither notice and does not mark the entity as modified.
                if (_InternalKey != value)
                {
                    // The changing notice must come before the field is overwritten so change
                    // tracking can capture the old value. It pairs with the changed notice after
                    // the assignment, and the pair should not be split or reordered.
                    ReportPropertyChanging("InternalKey");
                    // The false argument marks the key as non-nullable. A null value throws a
                    // ConstraintException here, after the changing notice has already been raised.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing store for the entity key. It stays null on a new object until the setter runs,
        /// which is the first thing the factory method does.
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
                    // The true argument allows null, so NavigationKey, like Code and Description
                    // below, can be cleared to null without an exception.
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
                // This is a lifted Nullable<Int32> comparison. Null against 5 is unequal and
                // triggers the notices; null against null is equal and does nothing.
                if (_Count != value)
                {
                    ReportPropertyChanging("Count");
                    // This SetValidValue overload takes no nullability flag and accepts null,
                    // which matches IsNullable=true on the attribute.
                    _Count = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Count");
                }
            }
        }
        /// <summary>
        /// Holds null until set, so a subtopic created with new rather than through the factory
        /// reports Count as null.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _Count;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileMeetingTopicSubcodeListToMobileMeetingSubtopic", "MobileMeetingTopic")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingTopic SubcodeList
        {
            get
            {
                // Reads the topic at the other end of the relationship whose collection end is
                // MobileMeetingTopic.SubcodeList. Value is null when no topic is related or the
                // reference has not been loaded.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingTopic>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingTopicSubcodeListToMobileMeetingSubtopic", "MobileMeetingTopic").Value;
            }
            // Setting Value changes the relationship itself. Assigning a topic also makes this
            // subtopic appear in that topic's SubcodeList collection, and assigning null detaches
            // it.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingTopic>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingTopicSubcodeListToMobileMeetingSubtopic", "MobileMeetingTopic").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingTopic> SubcodeListReference
        {
            get
            {
                // Returns the EntityReference object for the same relationship, which gives
                // callers Load and EntityKey access that the plain SubcodeList property does not.
                // Browsable(false) keeps it out of designer property grids.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingTopic>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingTopicSubcodeListToMobileMeetingSubtopic", "MobileMeetingTopic");
            }
            set
            {
                // A null value is ignored, so this setter can only hand an existing reference
                // object to the relationship manager and can never clear the relationship. Because
                // the property is a DataMember, this is the path a data contract serializer takes
                // when it rebuilds the entity.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingTopic>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingTopicSubcodeListToMobileMeetingSubtopic", "MobileMeetingTopic", value);
                }
            }
        }

        #endregion
    }
}

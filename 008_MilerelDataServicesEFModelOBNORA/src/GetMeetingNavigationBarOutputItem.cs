/*
 * Defines the row entity that the six collections of GetMeetingNavigationBarOutput hold. It has a
 * non-nullable key string plus optional NavigationKey, ItemId, Description, Count and
 * ParentItemId. Its scalar setters follow the same order as the parent's: compare, report
 * changing, validate, assign, report changed. Only InternalKey rejects null. For each of the six
 * associations it exposes two members. One returns the related output through the reference's
 * Value. The other, marked Browsable(false), returns the EntityReference itself. The Value members
 * are XmlIgnore, so XmlSerializer writes items only inside the parent's arrays. DataContract keeps
 * both directions and relies on IsReference to handle the cycle.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Documentation
    /// <summary>
    /// Business entity GetMeetingNavigationBarOutputItem
    ///
    /// </summary>
    #endregion
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMeetingNavigationBarOutputItem")]
    [DataContract (IsReference = true)]
    [Serializable()]
    public class GetMeetingNavigationBarOutputItem : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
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
        public static GetMeetingNavigationBarOutputItem CreateGetMeetingNavigationBarOutputItem(string InternalKey, string NavigationKey, string ItemId, string Description, int Count, string ParentItemId)
        {
            // Values are assigned through the setters in parameter order. On a fresh object a null
            // InternalKey passes without an exception, because it equals the field's initial null
            // and the setter never calls SetValidValue.
            GetMeetingNavigationBarOutputItem getMeetingNavigationBarOutputItem = new GetMeetingNavigationBarOutputItem();
            getMeetingNavigationBarOutputItem.InternalKey = InternalKey;
            getMeetingNavigationBarOutputItem.NavigationKey = NavigationKey;
            getMeetingNavigationBarOutputItem.ItemId = ItemId;
            getMeetingNavigationBarOutputItem.Description = Description;
            // The int argument widens to Nullable<int>, so an item made by the factory always
            // carries a count, while the property can later be set to null.
            getMeetingNavigationBarOutputItem.Count = Count;
            getMeetingNavigationBarOutputItem.ParentItemId = ParentItemId;
            return getMeetingNavigationBarOutputItem;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// Key field. It starts null until the InternalKey setter stores a value.
        /// </summary>
        private string _InternalKey;

        /// <summary>
        /// There are no comments for InternalKey in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Text comparison: assigning the same string again raises no notifications and
                // marks nothing modified.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue throws ConstraintException when value is null,
                    // matching IsNullable=false on the key.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
    
        /// <summary>
        /// Nullable string, stored as given once it differs from the current value.
        /// </summary>
        private string _NavigationKey;

        /// <summary>
        /// There are no comments for NavigationKey in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string NavigationKey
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
                    // true permits null, matching the attribute's IsNullable=true.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
    
        /// <summary>
        /// Optional identifier string. This class does nothing with it beyond storing it.
        /// </summary>
        private string _ItemId;

        /// <summary>
        /// There are no comments for ItemId in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string ItemId
        {
            get
            {
                return _ItemId;
            }
            set
            {
                if (_ItemId != value)
                {
                    this.ReportPropertyChanging("ItemId");
                    // Null is allowed here, so an item can exist without an ItemId.
                    _ItemId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ItemId");
                }
            }
        }
    
        /// <summary>
        /// Optional text. Null and empty strings are both accepted and are treated as different
        /// values by the != check.
        /// </summary>
        private string _Description;

        /// <summary>
        /// There are no comments for Description in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string Description
        {
            get
            {
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    this.ReportPropertyChanging("Description");
                    // Nullable, so no ConstraintException is raised for null.
                    _Description = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Description");
                }
            }
        }
    
        /// <summary>
        /// Nullable&lt;int&gt; backing field. The factory always fills it, but it can be null after
        /// deserialization or a later assignment.
        /// </summary>
        private Nullable<int> _Count;

        /// <summary>
        /// There are no comments for Count in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<int> Count
        {
            get
            {
                return _Count;
            }
            set
            {
                // Lifted comparison: null to 0 counts as a change and raises notifications, while
                // 5 to 5 does not.
                if (_Count != value)
                {
                    this.ReportPropertyChanging("Count");
                    // The Nullable<int> overload returns the value unchanged, with no range check,
                    // so negative counts are stored as given.
                    _Count = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("Count");
                }
            }
        }
    
        /// <summary>
        /// Optional string. Nothing in this class links it to another item's ItemId, so any parent
        /// relation it expresses is kept only by callers.
        /// </summary>
        private string _ParentItemId;

        /// <summary>
        /// There are no comments for ParentItemId in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string ParentItemId
        {
            get
            {
                return _ParentItemId;
            }
            set
            {
                if (_ParentItemId != value)
                {
                    this.ReportPropertyChanging("ParentItemId");
                    // Accepts null, matching IsNullable=true.
                    _ParentItemId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ParentItemId");
                }
            }
        }
        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// There are no comments for NavigationBarSponsorItems in the schema.
        /// </summary>
        [SoapIgnore()]
        [XmlIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingNavigationBarOutputNavigationBarSponsorItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput")]
        public Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput NavigationBarSponsorItems
        {
            // Returns the output on the other end of the sponsor association through the
            // EntityReference's Value. Value is null when no output is related, or when a tracked
            // reference has not yet been loaded.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarSponsorItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput").Value;
            }
            // Setting Value relates this item to that output, and EF fixes up the other end so the
            // item appears in the output's NavigationBarSponsorItems. Setting null removes the
            // item from that one association only.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarSponsorItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput").Value = value;
            }
        }
    
        /// <summary>
        /// There are no comments for NavigationBarSponsorItemsReference in the schema.
        /// </summary>
        [Browsable(false)]
        [DataMember()]
        public EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput> NavigationBarSponsorItemsReference
        {
            // Gives direct access to the EntityReference so callers can check IsLoaded or call
            // Load. Browsable(false) keeps it out of designer property grids.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarSponsorItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput");
            }
            // A null assignment is ignored, so this setter can neither clear nor replace a
            // reference that is already set.
            set
            {
                // A non-null reference is registered under the sponsor association. A serializer
                // uses this to restore the reference it read.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarSponsorItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput", value);
                }
            }
        }
    
        /// <summary>
        /// There are no comments for NavigationBarEventFormatItems in the schema.
        /// </summary>
        [SoapIgnore()]
        [XmlIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingNavigationBarOutputNavigationBarEventFormatItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput")]
        public Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput NavigationBarEventFormatItems
        {
            // Same as the sponsor pair but for the event-format association. The association
            // string must equal the one on
            // GetMeetingNavigationBarOutput.NavigationBarEventFormatItems, or the two sides will
            // not pair up.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarEventFormatItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput").Value;
            }
            // Assigning here changes only the event-format relation. An item can point to
            // different outputs through each of the six associations independently.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarEventFormatItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput").Value = value;
            }
        }
    
        /// <summary>
        /// There are no comments for NavigationBarEventFormatItemsReference in the schema.
        /// </summary>
        [Browsable(false)]
        [DataMember()]
        public EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput> NavigationBarEventFormatItemsReference
        {
            // Gives the EntityReference for the event-format association, for loading or
            // inspection.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarEventFormatItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput");
            }
            set
            {
                // Null is skipped. Only a non-null reference is registered with the
                // RelationshipManager.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarEventFormatItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput", value);
                }
            }
        }
        /// <summary>
        /// These two attributes sit above the doc comment but still apply to
        /// NavigationBarTopicItems. Like the other back-references, it is left out of SOAP and
        /// XmlSerializer output, which keeps XML from looping back into the parent.
        /// </summary>
        [SoapIgnore()]
        [XmlIgnore()]
    
        /// <summary>
        /// There are no comments for NavigationBarTopicItems in the schema.
        /// </summary>
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingNavigationBarOutputNavigationBarTopicItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput")]
        public Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput NavigationBarTopicItems
        {
            // The role name GetMeetingNavigationBarOutput is the same for all six references; only
            // the association string selects the topic relation.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarTopicItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput").Value;
            }
            // Setting an output here adds this item to that output's NavigationBarTopicItems
            // collection through relationship fix-up.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarTopicItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput").Value = value;
            }
        }
    
        /// <summary>
        /// There are no comments for NavigationBarTopicItemsReference in the schema.
        /// </summary>
        [Browsable(false)]
        [DataMember()]
        public EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput> NavigationBarTopicItemsReference
        {
            // Returns the topic EntityReference itself rather than its Value.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarTopicItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput");
            }
            set
            {
                // A null assignment leaves the current topic reference in place.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarTopicItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput", value);
                }
            }
        }
        /// <summary>
        /// Applies to NavigationBarCeCreditItems below, hiding this back-reference from SOAP and
        /// XML serialization.
        /// </summary>
        [SoapIgnore()]
        [XmlIgnore()]
    
        /// <summary>
        /// There are no comments for NavigationBarCeCreditItems in the schema.
        /// </summary>
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingNavigationBarOutputNavigationBarCeCreditItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput")]
        public Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput NavigationBarCeCreditItems
        {
            // Reads the output related through the credit association. The result is null if the
            // item is not in any output's NavigationBarCeCreditItems.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarCeCreditItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput").Value;
            }
            // Assigning moves this item under the given output's credit collection; null detaches
            // it from that collection.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarCeCreditItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput").Value = value;
            }
        }
    
        /// <summary>
        /// There are no comments for NavigationBarCeCreditItemsReference in the schema.
        /// </summary>
        [Browsable(false)]
        [DataMember()]
        public EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput> NavigationBarCeCreditItemsReference
        {
            // Exposes the credit association's EntityReference for Load and IsLoaded checks.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarCeCreditItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput");
            }
            set
            {
                // Null is ignored, and a non-null value is registered under the credit
                // association.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarCeCreditItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput", value);
                }
            }
        }
        /// <summary>
        /// Applies to NavigationBarLocationItems below, with the same SOAP and XML exclusion.
        /// </summary>
        [SoapIgnore()]
        [XmlIgnore()]
    
        /// <summary>
        /// There are no comments for NavigationBarLocationItems in the schema.
        /// </summary>
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingNavigationBarOutputNavigationBarLocationItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput")]
        public Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput NavigationBarLocationItems
        {
            // Resolves the location association's reference and returns its Value, which is null
            // when nothing is related.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarLocationItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput").Value;
            }
            // Setting Value updates both ends of the location relation, so the parent's
            // NavigationBarLocationItems gains or loses this item.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarLocationItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput").Value = value;
            }
        }
    
        /// <summary>
        /// There are no comments for NavigationBarLocationItemsReference in the schema.
        /// </summary>
        [Browsable(false)]
        [DataMember()]
        public EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput> NavigationBarLocationItemsReference
        {
            // Returns the location EntityReference, keyed by the same association string as the
            // parent's collection.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarLocationItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput");
            }
            set
            {
                // Only a non-null reference is registered; null changes nothing.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarLocationItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput", value);
                }
            }
        }
        /// <summary>
        /// Applies to NavigationBarCourseCodeItems below, the last of the six XmlIgnore
        /// back-references.
        /// </summary>
        [SoapIgnore()]
        [XmlIgnore()]
    
        /// <summary>
        /// There are no comments for NavigationBarCourseCodeItems in the schema.
        /// </summary>
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingNavigationBarOutputNavigationBarCourseCodeItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput")]
        public Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput NavigationBarCourseCodeItems
        {
            // Returns the output related through the course-code association, or null when none is
            // attached or loaded.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarCourseCodeItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput").Value;
            }
            // Assigning relates the item to the output's NavigationBarCourseCodeItems, and null
            // removes it from that association.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarCourseCodeItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput").Value = value;
            }
        }
    
        /// <summary>
        /// There are no comments for NavigationBarCourseCodeItemsReference in the schema.
        /// </summary>
        [Browsable(false)]
        [DataMember()]
        public EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput> NavigationBarCourseCodeItemsReference
        {
            // Exposes the course-code EntityReference. Its association string must stay identical
            // to the parent's NavigationBarCourseCodeItems attribute and getter.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarCourseCodeItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput");
            }
            set
            {
                // As with every Reference property here, null is ignored and only a real reference
                // is registered under the association.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarCourseCodeItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutput", value);
                }
            }
        }
        #endregion
    }
}

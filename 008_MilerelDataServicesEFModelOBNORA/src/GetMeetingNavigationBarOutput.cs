/*
 * Defines an Entity Framework entity made of a non-nullable key string, an optional NavigationKey,
 * a nullable success flag and six collections of GetMeetingNavigationBarOutputItem. Each scalar
 * setter changes its backing field only when the new value differs, and wraps the write in
 * ReportPropertyChanging and ReportPropertyChanged so the EntityObject change tracking sees it.
 * None of the six collections is stored in a field. Each is fetched from the RelationshipManager
 * by association name and role, and those names must match the ones on
 * GetMeetingNavigationBarOutputItem's back-references. DataContract with IsReference lets the
 * output and its items, which point at each other, serialize without looping.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Documentation
    /// <summary>
    /// Business entity GetMeetingNavigationBarOutput
    ///
    /// </summary>
    #endregion
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMeetingNavigationBarOutput")]
    [DataContract (IsReference = true)]
    [Serializable()]
    public class GetMeetingNavigationBarOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMeetingNavigationBarOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetMeetingNavigationBarOutput CreateGetMeetingNavigationBarOutput(string InternalKey, string NavigationKey, bool operationResult)
        {
            // The object is filled through its public setters, not its fields, so every value goes
            // through the equality check and SetValidValue. On a fresh object a null InternalKey
            // does not throw: it equals the field's initial null, so the setter skips the write.
            GetMeetingNavigationBarOutput getMeetingNavigationBarOutput = new GetMeetingNavigationBarOutput();
            getMeetingNavigationBarOutput.InternalKey = InternalKey;
            getMeetingNavigationBarOutput.NavigationKey = NavigationKey;
            // The bool argument widens to Nullable<bool>, so an output built here never starts
            // with a null operationResult, although the property can be set to null afterwards.
            getMeetingNavigationBarOutput.operationResult = operationResult;
            return getMeetingNavigationBarOutput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// Backing field for the entity key. It starts null and is replaced only through the
        /// InternalKey setter below.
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
                // String != compares text, not references, so assigning an equal string raises no
                // change notifications and leaves the entity unmodified.
                if (_InternalKey != value)
                {
                    // The property name passed here must be spelled exactly as the EDM property,
                    // because tracking looks the member up by this string.
                    this.ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue reject null with a
                    // ConstraintException, in line with IsNullable=false on the key attribute.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
    
        /// <summary>
        /// Optional string. Unlike InternalKey, this setter accepts null.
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
                    // true lets null through, matching IsNullable=true in the attribute above.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
    
        /// <summary>
        /// Nullable, so the entity can hold "no result" even though the factory always supplies a
        /// bool.
        /// </summary>
        private Nullable<bool> _operationResult;

        /// <summary>
        /// There are no comments for operationResult in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<bool> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The lifted != treats null and null as equal but null and false as different, so
                // changing a false result to null does raise the change notifications.
                if (_operationResult != value)
                {
                    this.ReportPropertyChanging("operationResult");
                    // This value-type overload of SetValidValue has no nullability flag; it
                    // returns the value it is given.
                    _operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// There are no comments for NavigationBarSponsorItems in the schema.
        /// </summary>
        [SoapIgnore()]
        [XmlArray("NavigationBarSponsorItems")]
        [XmlArrayItem(ElementName = "GetMeetingNavigationBarOutputItem", Type = typeof(GetMeetingNavigationBarOutputItem))]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingNavigationBarOutputNavigationBarSponsorItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem")]
        public EntityCollection<GetMeetingNavigationBarOutputItem> NavigationBarSponsorItems
        {
            // The RelationshipManager keeps the collection for this association and role, so
            // repeated reads hand back the same collection rather than a new one.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMeetingNavigationBarOutputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarSponsorItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem");
            }
            // A null assignment is ignored, so this setter cannot clear or detach the items; to
            // empty the collection, call its own Clear or Remove.
            set
            {
                // A non-null collection is registered with the RelationshipManager under this
                // association. This is how a serializer can supply a collection it has rebuilt.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMeetingNavigationBarOutputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarSponsorItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem", value);
                }
            }
        }
    
        /// <summary>
        /// There are no comments for NavigationBarEventFormatItems in the schema.
        /// </summary>
        [SoapIgnore()]
        [XmlArray("NavigationBarEventFormatItems")]
        [XmlArrayItem(ElementName = "GetMeetingNavigationBarOutputItem", Type = typeof(GetMeetingNavigationBarOutputItem))]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingNavigationBarOutputNavigationBarEventFormatItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem")]
        public EntityCollection<GetMeetingNavigationBarOutputItem> NavigationBarEventFormatItems
        {
            // Same pattern as NavigationBarSponsorItems but under a separate association. An item
            // added here is not in the sponsor collection, and this association string must equal
            // the one on the item's NavigationBarEventFormatItems.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMeetingNavigationBarOutputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarEventFormatItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMeetingNavigationBarOutputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarEventFormatItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem", value);
                }
            }
        }
        /// <summary>
        /// Although it sits above the doc comment, this SoapIgnore attaches to
        /// NavigationBarTopicItems, so all six collections are excluded from SOAP serialization.
        /// </summary>
        [SoapIgnore()]
    
        /// <summary>
        /// There are no comments for NavigationBarTopicItems in the schema.
        /// </summary>
        [XmlArray("NavigationBarTopicItems")]
        [XmlArrayItem(ElementName = "GetMeetingNavigationBarOutputItem", Type = typeof(GetMeetingNavigationBarOutputItem))]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingNavigationBarOutputNavigationBarTopicItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem")]
        public EntityCollection<GetMeetingNavigationBarOutputItem> NavigationBarTopicItems
        {
            // Every collection here uses the same role name, GetMeetingNavigationBarOutputItem, so
            // only the association string tells the six apart. A typo in it would silently point
            // at a different relationship or fail at runtime.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMeetingNavigationBarOutputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarTopicItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem");
            }
            set
            {
                // As with the other collections, null leaves the existing topic collection
                // untouched.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMeetingNavigationBarOutputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarTopicItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem", value);
                }
            }
        }
        /// <summary>
        /// Applies to NavigationBarCeCreditItems below, despite the doc comment in between.
        /// </summary>
        [SoapIgnore()]
    
        /// <summary>
        /// There are no comments for NavigationBarCeCreditItems in the schema.
        /// </summary>
        [XmlArray("NavigationBarCeCreditItems")]
        [XmlArrayItem(ElementName = "GetMeetingNavigationBarOutputItem", Type = typeof(GetMeetingNavigationBarOutputItem))]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingNavigationBarOutputNavigationBarCeCreditItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem")]
        public EntityCollection<GetMeetingNavigationBarOutputItem> NavigationBarCeCreditItems
        {
            // Reads the credit collection from its own association. The XmlArray name above gives
            // it a separate wrapper element in XmlSerializer output.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMeetingNavigationBarOutputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarCeCreditItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMeetingNavigationBarOutputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarCeCreditItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem", value);
                }
            }
        }
        /// <summary>
        /// Applies to NavigationBarLocationItems below.
        /// </summary>
        [SoapIgnore()]
    
        /// <summary>
        /// There are no comments for NavigationBarLocationItems in the schema.
        /// </summary>
        [XmlArray("NavigationBarLocationItems")]
        [XmlArrayItem(ElementName = "GetMeetingNavigationBarOutputItem", Type = typeof(GetMeetingNavigationBarOutputItem))]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingNavigationBarOutputNavigationBarLocationItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem")]
        public EntityCollection<GetMeetingNavigationBarOutputItem> NavigationBarLocationItems
        {
            // Location items are tracked under their own association, independent of the other
            // five.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMeetingNavigationBarOutputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarLocationItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMeetingNavigationBarOutputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarLocationItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem", value);
                }
            }
        }
        /// <summary>
        /// Applies to NavigationBarCourseCodeItems below.
        /// </summary>
        [SoapIgnore()]
    
        /// <summary>
        /// There are no comments for NavigationBarCourseCodeItems in the schema.
        /// </summary>
        [XmlArray("NavigationBarCourseCodeItems")]
        [XmlArrayItem(ElementName = "GetMeetingNavigationBarOutputItem", Type = typeof(GetMeetingNavigationBarOutputItem))]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingNavigationBarOutputNavigationBarCourseCodeItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem")]
        public EntityCollection<GetMeetingNavigationBarOutputItem> NavigationBarCourseCodeItems
        {
            // Every collection's XmlArrayItem uses the same element name for its items, so in XML
            // only the enclosing XmlArray name shows which collection an item belongs to.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMeetingNavigationBarOutputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarCourseCodeItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem");
            }
            set
            {
                // Null is ignored here as well, so an existing course-code collection stays
                // attached.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMeetingNavigationBarOutputItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingNavigationBarOutputNavigationBarCourseCodeItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem", value);
                }
            }
        }
        #endregion
    }
}

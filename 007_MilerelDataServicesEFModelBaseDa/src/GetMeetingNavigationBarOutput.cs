/*
 * Holds one result row for a meeting navigation bar as an Entity Framework entity: a required
 * string key, an optional second key, a nullable boolean result flag, and five collections of
 * GetMeetingNavigationBarOutputItem rows. Every scalar setter follows the same path. It returns
 * early on an unchanged value; otherwise it calls the partial Changing hook, reports the coming
 * change, stores the value through StructuralObject.SetValidValue, reports the finished change and
 * calls the Changed hook. The collections keep no fields; each getter asks the relationship
 * manager for the collection of a named relationship, and GetMeetingNavigationBarOutputItem
 * exposes the opposite end of the same five relationships.
 */
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel {
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMeetingNavigationBarOutput")]
    public partial class GetMeetingNavigationBarOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {

        #region Factory Method
    
        /// <summary>
        /// Create a new GetMeetingNavigationBarOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetMeetingNavigationBarOutput CreateGetMeetingNavigationBarOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            // A new instance starts with all three fields null, so each assignment below is a
            // change from null and runs the full setter path unless its argument is itself null.
            GetMeetingNavigationBarOutput getMeetingNavigationBarOutput = new GetMeetingNavigationBarOutput();
            // When InternalKey is null, the setter sees no change against the null default and
            // returns early, so the non-null check in SetValidValue is never reached and the key
            // stays null.
            getMeetingNavigationBarOutput.InternalKey = InternalKey;
            getMeetingNavigationBarOutput.NavigationKey = NavigationKey;
            // The bool argument converts implicitly to the nullable property, so a factory-built
            // instance holds true or false, never null; passing false compares null != false,
            // which is true, and stores false.
            getMeetingNavigationBarOutput.operationResult = operationResult;
            return getMeetingNavigationBarOutput;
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
                // String != compares by value, so assigning an equal string held in a different
                // instance is no change: no hooks run and nothing is reported.
                if (_InternalKey != value)
                {
                    // Partial method: unless another part of this partial class implements it, the
                    // call does nothing; it runs before the store, so an implementation still
                    // reads the old value in _InternalKey.
                    OnInternalKeyChanging(value);
                    // The store sits between this report and ReportPropertyChanged, so listeners
                    // hear of the change while the old value is still in place and again once the
                    // new one is.
                    ReportPropertyChanging("InternalKey");
                    // The false argument matches IsNullable=false on the key: SetValidValue throws
                    // on null, so a key that holds a value can't be cleared to null through this
                    // setter.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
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
                // Same unchanged-value check as the key; null assigned over a null field also
                // counts as unchanged and returns early.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true allows null, so NavigationKey, which is not part of the entity
                    // key, can be cleared.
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
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The comparison is lifted to nullable: null != false is true, false != false is
                // false and null != null is false, so only a real change among null, true and
                // false fires the hooks.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // The nullable overload takes no nullability flag and accepts null as well as
                    // true or false.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Stays null on an instance made with new; only the factory guarantees true or false here.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayAttribute("NavigationBarSponsorItems")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName = "GetMeetingNavigationBarOutputItem", Type = typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputItem))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingNavigationBarOutputNavigationBarSponsorItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputItem> NavigationBarSponsorItems
        {
            // XmlArray gives each of the five collections its own wrapper element while all share
            // the item element name, so the wrapper is what tells the lists apart in XML;
            // SoapIgnore leaves the collection out of SOAP-encoded output.
            get
            {
                // Looked up on each call by relationship name and target role instead of being
                // cached in a field; adding an item here links that item's
                // NavigationBarSponsorItems reference, since both ends name the same relationship.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarSponsorItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem");
            }
            set
            {
                // A null assignment is ignored and the current collection stays; a non-null
                // collection is handed to InitializeRelatedCollection as this end of the
                // relationship, the path a deserializer takes when it sets the property.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarSponsorItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingNavigationBarOutputNavigationBarEventFormatItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem")]
        [global::System.Xml.Serialization.XmlArrayAttribute("NavigationBarEventFormatItems")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName = "GetMeetingNavigationBarOutputItem", Type = typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputItem))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputItem> NavigationBarEventFormatItems
        {
            get
            {
                // Same pattern on the event-format relationship; an item appears here only when
                // linked through that relationship, independent of the other four lists.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarEventFormatItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem");
            }
            set
            {
                // Null is ignored here as well.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarEventFormatItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingNavigationBarOutputNavigationBarTopicItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem")]
        [global::System.Xml.Serialization.XmlArrayAttribute("NavigationBarTopicItems")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName = "GetMeetingNavigationBarOutputItem", Type = typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputItem))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputItem> NavigationBarTopicItems
        {
            get
            {
                // Same lookup on the topic relationship, with its own XmlArray wrapper name.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarTopicItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarTopicItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingNavigationBarOutputNavigationBarCeCreditItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem")]
        [global::System.Xml.Serialization.XmlArrayAttribute("NavigationBarCeCreditItems")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName = "GetMeetingNavigationBarOutputItem", Type = typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputItem))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputItem> NavigationBarCeCreditItems
        {
            get
            {
                // Same lookup on the CE credit relationship; its membership doesn't depend on the
                // other lists.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarCeCreditItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarCeCreditItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingNavigationBarOutputNavigationBarLocationItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem")]
        [global::System.Xml.Serialization.XmlArrayAttribute("NavigationBarLocationItems")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName = "GetMeetingNavigationBarOutputItem", Type = typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputItem))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputItem> NavigationBarLocationItems
        {
            get
            {
                // Same lookup on the location relationship, the last of the five.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarLocationItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem");
            }
            set
            {
                // Null leaves the existing location collection in place.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputItem>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingNavigationBarOutputNavigationBarLocationItemsToGetMeetingNavigationBarOutputItem", "GetMeetingNavigationBarOutputItem", value);
                }
            }
        }

        #endregion

    }
}

/*
 * Defines an Entity Framework entity for an awards program condition item, keyed by the string
 * InternalKey, with four nullable scalar properties and a link to one AwardsProgramListingItem.
 * The scalar setters use the same sequence of compare, report changing, SetValidValue and report
 * changed, and the factory routes its arguments through them. The related listing item is not held
 * in a field. Both navigation properties ask the relationship manager for the same named
 * relationship end, so the object property and the EntityReference property always reflect one
 * shared link.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="AwardsProgramConditionItem")]
    public class AwardsProgramConditionItem : BusinessEntity
    {
        /// <summary>
        /// SortOrder is converted to a Nullable&lt;Int32&gt; that always holds a value. The strings
        /// pass through unchanged, and only InternalKey rejects null.
        /// </summary>
        public static AwardsProgramConditionItem CreateAwardsProgramConditionItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ConditionTypeCode, global::System.String Description, global::System.Int32 SortOrder)
        {
            AwardsProgramConditionItem awardsProgramConditionItem = new AwardsProgramConditionItem();
            awardsProgramConditionItem.InternalKey = InternalKey;
            awardsProgramConditionItem.NavigationKey = NavigationKey;
            awardsProgramConditionItem.ConditionTypeCode = ConditionTypeCode;
            awardsProgramConditionItem.Description = Description;
            awardsProgramConditionItem.SortOrder = SortOrder;
            return awardsProgramConditionItem;
        }
        /// <summary>
        /// Backing field of the entity key. This is the only string property mapped as
        /// non-nullable.
        /// </summary>
        private String _InternalKey;
        [EdmScalarPropertyAttribute(EntityKeyProperty = true, IsNullable = false)]
        [DataMemberAttribute()]
        public String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw ConstraintException on null. That
                    // check runs only after the guard above has found the value different from the
                    // field.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private String _NavigationKey;
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public String NavigationKey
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
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private String _ConditionTypeCode;
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public String ConditionTypeCode
        {
            get
            {
                return _ConditionTypeCode;
            }
            set
            {
                if (_ConditionTypeCode != value)
                {
                    ReportPropertyChanging("ConditionTypeCode");
                    _ConditionTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ConditionTypeCode");
                }
            }
        }
        private String _Description;
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public String Description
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
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private Nullable<Int32> _SortOrder;
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMemberAttribute()]
        public Nullable<Int32> SortOrder
        {
            get
            {
                return _SortOrder;
            }
            set
            {
                if (_SortOrder != value)
                {
                    ReportPropertyChanging("SortOrder");
                    _SortOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SortOrder");
                }
            }
        }
        /// <summary>
        /// XmlIgnore and SoapIgnore stop the XML and SOAP serializers from following the link into
        /// the related item. DataMember still includes it for the data contract serializer, where
        /// IsReference=true writes repeated instances as references.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "AwardsProgramListingItemConditionsToAwardsProgramConditionItem", "AwardsProgramListingItem")]
        public AwardsProgramListingItem Conditions
        {
            get
            {
                // Returns the Value of the EntityReference for the end named
                // AwardsProgramListingItem; it is null when no related item is attached to this
                // end.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AwardsProgramListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramListingItemConditionsToAwardsProgramConditionItem", "AwardsProgramListingItem").Value;
            }
            // Assigning an item sets or replaces the single link at this end; assigning null
            // removes the current link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AwardsProgramListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramListingItemConditionsToAwardsProgramConditionItem", "AwardsProgramListingItem").Value = value;
            }
        }
        /// <summary>
        /// Exposes the EntityReference itself rather than its target, for callers that work with
        /// the reference directly; Browsable(false) hides it from designer property grids.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<AwardsProgramListingItem> ConditionsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<AwardsProgramListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramListingItemConditionsToAwardsProgramConditionItem", "AwardsProgramListingItem");
            }
            set
            {
                // A null value is ignored and the existing reference stays in place. A non-null
                // one is handed to InitializeRelatedReference, which attaches a reference built
                // elsewhere, such as during deserialization, to this entity's relationship
                // manager.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<AwardsProgramListingItem>("Milerel.DataServices.EF.Model.Base.DataModel.AwardsProgramListingItemConditionsToAwardsProgramConditionItem", "AwardsProgramListingItem", value);
                }
            }
        }
    }
}

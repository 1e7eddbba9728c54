/*
 * Defines an Entity Framework entity for one contact activity record: a string key, customer and
 * activity identifiers, text and code fields, resolution data and a parent activity id. The static
 * factory builds an instance by passing each argument through the public setters, so construction
 * uses the same change reporting and validation as later edits. Every scalar setter first compares
 * the new value with its backing field; only if they differ does it report the change as pending,
 * store the value through StructuralObject.SetValidValue, and report the change as done. Two
 * navigation properties, ContactDetail and Followup, reach a MobileGetContactItemDetailOutput
 * through two separate relationships. These links are held by the RelationshipManager obtained by
 * casting the entity to IEntityWithRelationships, not in fields.
 */
using System;
using System.ComponentModel;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// The EdmEntityType attribute ties this class to the conceptual model type of the same name in
    /// the given namespace. IsReference=true on the data contract makes the serializer write each
    /// shared object once and refer back to it, which lets object graphs that contain cycles
    /// serialize.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileContactActivityDetail")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileContactActivityDetail : BusinessEntity
    {
        /// <summary>
        /// The value-typed ids and ResolvedDate are taken as non-nullable, so an entity built here
        /// always has SubCustomerId, ActivityId, ResolvedDate and ParentActivityId set; they can
        /// become null only through the setters afterwards. String arguments may be null, and
        /// neither navigation property is set.
        /// </summary>
        public static MobileContactActivityDetail CreateMobileContactActivityDetail(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.Int64 ActivityId, global::System.String ActivityDate, global::System.String ActivityText, global::System.String CallTypeCode, global::System.String StaffUserId, global::System.String PersonContacted, global::System.String KeyCode, global::System.String MarketCode, global::System.String ListCode, global::System.String ResolvedFlag, global::System.DateTime ResolvedDate, global::System.String Topic, global::System.String Subject, global::System.String PrivateFlag, global::System.String OrgId, global::System.String OrgUnitId, global::System.Int64 ParentActivityId, global::System.String AddedOrModifiedBy)
        {
            // A fresh instance has every backing field null, which matters for the equality checks
            // in the setters that follow.
            MobileContactActivityDetail mobileContactActivityDetail = new MobileContactActivityDetail();
            // If the InternalKey argument is null, the setter sees null equal to null and skips
            // its body, so no exception is thrown and the key stays null. A non-null value goes
            // through SetValidValue(value, false).
            mobileContactActivityDetail.InternalKey = InternalKey;
            mobileContactActivityDetail.NavigationKey = NavigationKey;
            mobileContactActivityDetail.MasterCustomerId = MasterCustomerId;
            // The int argument converts implicitly to int?. For example, 0 is stored as 0 rather
            // than null, because the backing field starts null and 0 differs from it.
            mobileContactActivityDetail.SubCustomerId = SubCustomerId;
            mobileContactActivityDetail.ActivityId = ActivityId;
            mobileContactActivityDetail.ActivityDate = ActivityDate;
            mobileContactActivityDetail.ActivityText = ActivityText;
            mobileContactActivityDetail.CallTypeCode = CallTypeCode;
            mobileContactActivityDetail.StaffUserId = StaffUserId;
            mobileContactActivityDetail.PersonContacted = PersonContacted;
            mobileContactActivityDetail.KeyCode = KeyCode;
            mobileContactActivityDetail.MarketCode = MarketCode;
            mobileContactActivityDetail.ListCode = ListCode;
            mobileContactActivityDetail.ResolvedFlag = ResolvedFlag;
            // Any DateTime argument, including default(DateTime), is wrapped in a non-null
            // DateTime?, so ResolvedDate is never null straight after the factory.
            mobileContactActivityDetail.ResolvedDate = ResolvedDate;
            mobileContactActivityDetail.Topic = Topic;
            mobileContactActivityDetail.Subject = Subject;
            mobileContactActivityDetail.PrivateFlag = PrivateFlag;
            mobileContactActivityDetail.OrgId = OrgId;
            mobileContactActivityDetail.OrgUnitId = OrgUnitId;
            mobileContactActivityDetail.ParentActivityId = ParentActivityId;
            mobileContactActivityDetail.AddedOrModifiedBy = AddedOrModifiedBy;
            return mobileContactActivityDetail;
        }

        /// <summary>
        /// Backing field for the entity key; it is read and written only through InternalKey.
        /// </summary>
        private string _InternalKey;
        /// <summary>
        /// EntityKeyProperty=true makes this the key Entity Framework uses for identity, and
        /// IsNullable=false matches the false passed to SetValidValue in the setter.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares contents ordinally, so assigning an equal string, for example
                // "A1" over "A1", raises no change reports and records no change.
                if (_InternalKey != value)
                {
                    // The changing report comes before the field is overwritten, so the old value
                    // can still be read; the changed report follows the store.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw a ConstraintException for null.
                    // Replacing a non-null key with null therefore fails after
                    // ReportPropertyChanging has already run.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
    
        /// <summary>
        /// Non-key string property with the same compare, report, store, report sequence as
        /// InternalKey, except that null is accepted.
        /// </summary>
        private string _NavigationKey;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // true lets null through unchanged; the setter checks neither length nor
                    // format.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
    
        /// <summary>
        /// Stored as a plain string; the setter does not check it against SubCustomerId or any
        /// other field.
        /// </summary>
        private string _MasterCustomerId;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
    
        /// <summary>
        /// Nullable, so an entity that is loaded or deserialized without this value can hold null,
        /// even though the factory always supplies one.
        /// </summary>
        private Nullable<global::System.Int32> _SubCustomerId;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // The lifted != treats two nulls as equal and treats null versus any number as
                // different. Setting null over null does nothing, while setting 5 over null
                // reports a change.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    // The value-type overload of SetValidValue takes no nullability flag and
                    // stores the value as given.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
    
        /// <summary>
        /// Long-valued identifier with the same nullable compare and store pattern as
        /// SubCustomerId.
        /// </summary>
        private Nullable<global::System.Int64> _ActivityId;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ActivityId
        {
            get
            {
                return _ActivityId;
            }
            set
            {
                if (_ActivityId != value)
                {
                    ReportPropertyChanging("ActivityId");
                    _ActivityId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActivityId");
                }
            }
        }
    
        /// <summary>
        /// ActivityDate is held as a string rather than a DateTime, so no parsing or range check
        /// happens; whatever text the caller supplies is stored as is.
        /// </summary>
        private string _ActivityDate;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String ActivityDate
        {
            get
            {
                return _ActivityDate;
            }
            set
            {
                if (_ActivityDate != value)
                {
                    ReportPropertyChanging("ActivityDate");
                    _ActivityDate = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ActivityDate");
                }
            }
        }
    
        private string _ActivityText;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String ActivityText
        {
            get
            {
                return _ActivityText;
            }
            set
            {
                if (_ActivityText != value)
                {
                    ReportPropertyChanging("ActivityText");
                    _ActivityText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ActivityText");
                }
            }
        }
    
        /// <summary>
        /// CallTypeCode, like KeyCode, MarketCode and ListCode further down, is an unconstrained
        /// string; its setter accepts any value, including empty or null.
        /// </summary>
        private string _CallTypeCode;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String CallTypeCode
        {
            get
            {
                return _CallTypeCode;
            }
            set
            {
                if (_CallTypeCode != value)
                {
                    ReportPropertyChanging("CallTypeCode");
                    _CallTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CallTypeCode");
                }
            }
        }
    
        private string _StaffUserId;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String StaffUserId
        {
            get
            {
                return _StaffUserId;
            }
            set
            {
                if (_StaffUserId != value)
                {
                    ReportPropertyChanging("StaffUserId");
                    _StaffUserId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StaffUserId");
                }
            }
        }
    
        private string _PersonContacted;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String PersonContacted
        {
            get
            {
                return _PersonContacted;
            }
            set
            {
                if (_PersonContacted != value)
                {
                    ReportPropertyChanging("PersonContacted");
                    _PersonContacted = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PersonContacted");
                }
            }
        }
    
        private string _KeyCode;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String KeyCode
        {
            get
            {
                return _KeyCode;
            }
            set
            {
                if (_KeyCode != value)
                {
                    ReportPropertyChanging("KeyCode");
                    _KeyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("KeyCode");
                }
            }
        }
    
        private string _MarketCode;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String MarketCode
        {
            get
            {
                return _MarketCode;
            }
            set
            {
                if (_MarketCode != value)
                {
                    ReportPropertyChanging("MarketCode");
                    _MarketCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MarketCode");
                }
            }
        }
    
        private string _ListCode;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String ListCode
        {
            get
            {
                return _ListCode;
            }
            set
            {
                if (_ListCode != value)
                {
                    ReportPropertyChanging("ListCode");
                    _ListCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ListCode");
                }
            }
        }
    
        /// <summary>
        /// ResolvedFlag is a string, so any text is accepted. It is not tied to ResolvedDate, and
        /// setting one never changes the other.
        /// </summary>
        private string _ResolvedFlag;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String ResolvedFlag
        {
            get
            {
                return _ResolvedFlag;
            }
            set
            {
                if (_ResolvedFlag != value)
                {
                    ReportPropertyChanging("ResolvedFlag");
                    _ResolvedFlag = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ResolvedFlag");
                }
            }
        }
    
        /// <summary>
        /// Unlike ActivityDate, this is a typed DateTime?, so the setter compares by value. Two
        /// DateTimes with the same ticks but different Kind compare equal and raise no change.
        /// </summary>
        private Nullable<global::System.DateTime> _ResolvedDate;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> ResolvedDate
        {
            get
            {
                return _ResolvedDate;
            }
            set
            {
                if (_ResolvedDate != value)
                {
                    ReportPropertyChanging("ResolvedDate");
                    _ResolvedDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ResolvedDate");
                }
            }
        }
    
        private string _Topic;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String Topic
        {
            get
            {
                return _Topic;
            }
            set
            {
                if (_Topic != value)
                {
                    ReportPropertyChanging("Topic");
                    _Topic = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Topic");
                }
            }
        }
    
        private string _Subject;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String Subject
        {
            get
            {
                return _Subject;
            }
            set
            {
                if (_Subject != value)
                {
                    ReportPropertyChanging("Subject");
                    _Subject = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subject");
                }
            }
        }
    
        /// <summary>
        /// PrivateFlag is also free text; nothing in the entity restricts it to particular values.
        /// </summary>
        private string _PrivateFlag;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String PrivateFlag
        {
            get
            {
                return _PrivateFlag;
            }
            set
            {
                if (_PrivateFlag != value)
                {
                    ReportPropertyChanging("PrivateFlag");
                    _PrivateFlag = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrivateFlag");
                }
            }
        }
    
        /// <summary>
        /// OrgId and OrgUnitId are independent nullable strings; neither setter checks the other.
        /// </summary>
        private string _OrgId;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String OrgId
        {
            get
            {
                return _OrgId;
            }
            set
            {
                if (_OrgId != value)
                {
                    ReportPropertyChanging("OrgId");
                    _OrgId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgId");
                }
            }
        }
    
        private string _OrgUnitId;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String OrgUnitId
        {
            get
            {
                return _OrgUnitId;
            }
            set
            {
                if (_OrgUnitId != value)
                {
                    ReportPropertyChanging("OrgUnitId");
                    _OrgUnitId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgUnitId");
                }
            }
        }
    
        /// <summary>
        /// Same Int64? type as ActivityId, but nothing in this class links the two; it is a plain
        /// value, not a navigation property.
        /// </summary>
        private Nullable<global::System.Int64> _ParentActivityId;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ParentActivityId
        {
            get
            {
                return _ParentActivityId;
            }
            set
            {
                if (_ParentActivityId != value)
                {
                    ReportPropertyChanging("ParentActivityId");
                    _ParentActivityId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ParentActivityId");
                }
            }
        }
    
        /// <summary>
        /// The entity does not fill this in itself; it holds whatever the caller or factory
        /// assigns, including null.
        /// </summary>
        private string _AddedOrModifiedBy;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                if (_AddedOrModifiedBy != value)
                {
                    ReportPropertyChanging("AddedOrModifiedBy");
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                }
            }
        }

        /// <summary>
        /// XmlIgnore and SoapIgnore keep this navigation property out of XML and SOAP
        /// serialization, while DataMember still includes it in data-contract serialization. The
        /// last attribute names the relationship and the target role.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetContactItemDetailOutputContactDetailToMobileContactActivityDetail", "MobileGetContactItemDetailOutput")]
        public MobileGetContactItemDetailOutput ContactDetail
        {
            get
            {
                // Looks up the reference by the fully qualified relationship name and the role
                // name on every call. Value is null when no related entity has been set or loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetContactItemDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetContactItemDetailOutputContactDetailToMobileContactActivityDetail", "MobileGetContactItemDetailOutput").Value;
            }
            // Assigning Value sets or replaces the related entity on the same reference the getter
            // reads; assigning null clears the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetContactItemDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetContactItemDetailOutputContactDetailToMobileContactActivityDetail", "MobileGetContactItemDetailOutput").Value = value;
            }
        }

        /// <summary>
        /// Exposes the EntityReference itself, for example so callers can call Load or check
        /// IsLoaded. Browsable(false) hides it from property grids.
        /// </summary>
        [Browsable(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileGetContactItemDetailOutput> ContactDetailReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetContactItemDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetContactItemDetailOutputContactDetailToMobileContactActivityDetail", "MobileGetContactItemDetailOutput");
            }
            set
            {
                // A null value is ignored, so the current reference object stays in place; a
                // non-null one is handed to InitializeRelatedReference for this relationship and
                // role.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetContactItemDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetContactItemDetailOutputContactDetailToMobileContactActivityDetail", "MobileGetContactItemDetailOutput", value);
                }
            }
        }

        /// <summary>
        /// A second link to the same target type through a different relationship name, so
        /// ContactDetail and Followup can point to two different MobileGetContactItemDetailOutput
        /// objects. The strings in both accessors must match this attribute exactly.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetContactItemDetailOutputFollowupToMobileContactActivityDetail", "MobileGetContactItemDetailOutput")]
        public MobileGetContactItemDetailOutput Followup
        {
            get
            {
                // Same lookup as ContactDetail but keyed on the Followup relationship name;
                // swapping the two names would silently read the other link.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetContactItemDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetContactItemDetailOutputFollowupToMobileContactActivityDetail", "MobileGetContactItemDetailOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetContactItemDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetContactItemDetailOutputFollowupToMobileContactActivityDetail", "MobileGetContactItemDetailOutput").Value = value;
            }
        }

        [Browsable(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileGetContactItemDetailOutput> FollowupReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetContactItemDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetContactItemDetailOutputFollowupToMobileContactActivityDetail", "MobileGetContactItemDetailOutput");
            }
            set
            {
                // Null is ignored here as well, exactly as in ContactDetailReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetContactItemDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetContactItemDetailOutputFollowupToMobileContactActivityDetail", "MobileGetContactItemDetailOutput", value);
                }
            }
        }
    }
}

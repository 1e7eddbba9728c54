/*
 * Defines an Entity Framework entity for one contact activity within a contact listing result,
 * holding a key, navigation key, master and sub customer ids, an activity id, an activity date and
 * the activity text. Every setter follows one sequence: compare with the backing field, call
 * ReportPropertyChanging, store through StructuralObject.SetValidValue, then call
 * ReportPropertyChanged. That way the framework records each edit with its old value. The
 * ContactList reference ties each activity to a MobileGetContactListingOutput through the
 * relationship manager. CreateMobileContactActivity fills a new instance through the same setters
 * and takes the numeric ids as non-nullable values.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Contexts
    
    using System;
    using System.ComponentModel;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileContactActivity")]
    public class MobileContactActivity : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Equal strings skip all notifications; only a different key reaches
                // ReportPropertyChanging, where a tracked entity outside the Added state has the
                // key change rejected.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false flag makes SetValidValue throw on null, so the key field never
                    // holds null after an assignment.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Null on a fresh instance until the setter or the factory assigns a key.
        /// </summary>
        private string _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("NavigationKey");
                    // The true flag lets null through, so NavigationKey can be cleared as a normal
                    // tracked change.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string MasterCustomerId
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
        private string _MasterCustomerId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<int> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Lifted != on Nullable<int>: null against 0 counts as different, so assigning 0
                // to a fresh instance fires both notifications, while null replacing null fires
                // none.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    // The value-type overload has no nullability flag; null is storable because
                    // the property is Nullable<int>.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private Nullable<int> _SubCustomerId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<long> ActivityId
        {
            get
            {
                return _ActivityId;
            }
            set
            {
                // The same lifted comparison applies to Nullable<long>. For example, 42 replacing
                // null is a change, but 42 replacing 42 is not.
                if (_ActivityId != value)
                {
                    ReportPropertyChanging("ActivityId");
                    _ActivityId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ActivityId");
                }
            }
        }
        private Nullable<long> _ActivityId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string ActivityDate
        {
            get
            {
                return _ActivityDate;
            }
            set
            {
                // ActivityDate is a string, not a DateTime, so equality is textual: two spellings
                // of the same date count as different and trigger notifications.
                if (_ActivityDate != value)
                {
                    ReportPropertyChanging("ActivityDate");
                    // Stored as given; nothing here parses or validates the date text.
                    _ActivityDate = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ActivityDate");
                }
            }
        }
        private string _ActivityDate;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string ActivityText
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
        private string _ActivityText;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetContactListingOutputContactListToMobileContactActivity", "MobileGetContactListingOutput")]
        public MobileGetContactListingOutput ContactList
        {
            get
            {
                // The reference is found by full relationship name and the
                // MobileGetContactListingOutput role. Value is the owning listing output, or null
                // when none is attached to this reference.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetContactListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetContactListingOutputContactListToMobileContactActivity", "MobileGetContactListingOutput").Value;
            }
            // Assigning an output, or null, updates this relationship end. XmlIgnore and
            // SoapIgnore keep XML serializers from walking back into the listing, while the data
            // contract still includes it.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetContactListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetContactListingOutputContactListToMobileContactActivity", "MobileGetContactListingOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileGetContactListingOutput> ContactListReference
        {
            get
            {
                // Returns the EntityReference itself, giving access to Load, IsLoaded and
                // EntityKey without touching the listing object.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetContactListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetContactListingOutputContactListToMobileContactActivity", "MobileGetContactListingOutput");
            }
            set
            {
                // Null is ignored and the current reference stays. A non-null reference, such as
                // one rebuilt during data-contract deserialization, is attached through
                // InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetContactListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetContactListingOutputContactListToMobileContactActivity", "MobileGetContactListingOutput", value);
                }
            }
        }

        #endregion

        #region Factory Method
        
        /// <summary>
        /// Create a new MobileContactActivity object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="ActivityId">Initial value of the ActivityId property.</param>
        /// <param name="ActivityDate">Initial value of the ActivityDate property.</param>
        /// <param name="ActivityText">Initial value of the ActivityText property.</param>
        public static MobileContactActivity CreateMobileContactActivity(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.Int64 ActivityId, global::System.String ActivityDate, global::System.String ActivityText)
        {
            // Every field starts null, so each non-null argument below differs from its field and
            // fires both notifications, while a null string for a nullable column is skipped.
            MobileContactActivity mobileContactActivity = new MobileContactActivity();
            // A null InternalKey throws here through SetValidValue, so no keyless activity is
            // returned.
            mobileContactActivity.InternalKey = InternalKey;
            mobileContactActivity.NavigationKey = NavigationKey;
            mobileContactActivity.MasterCustomerId = MasterCustomerId;
            // SubCustomerId and ActivityId arrive as plain int and long, so a factory-built
            // activity always has both. For example, passing 3 and 900 stores 3 and 900 with
            // HasValue true; to leave them null, construct with new instead.
            mobileContactActivity.SubCustomerId = SubCustomerId;
            mobileContactActivity.ActivityId = ActivityId;
            mobileContactActivity.ActivityDate = ActivityDate;
            mobileContactActivity.ActivityText = ActivityText;
            // Returned without a parent; ContactList must be assigned before the activity belongs
            // to any listing output.
            return mobileContactActivity;
        }

        #endregion

    }
    
    #endregion
    
}

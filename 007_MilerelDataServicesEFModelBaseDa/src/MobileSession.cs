/*
 * Defines an Entity Framework object-layer entity for a session record. A static factory fills
 * fifteen scalar properties, and every property setter follows the same change-tracking pattern
 * before storing a value: compare old and new, report the coming change, pass the value through
 * StructuralObject.SetValidValue, store it, then report the finished change. Only the key goes
 * through the non-null check; every other member accepts null. Four navigation properties reach
 * related objects through the entity's RelationshipManager by relationship name and target role,
 * two as single references and two as collections. Attributes map the class to the model and
 * control what the data contract, XML and SOAP serializers write.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Contexts
    
    using System;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Data.EntityClient;
    using System.ComponentModel;
    using System.Xml.Serialization;
    using System.Runtime.Serialization;
    using Milerel.DataServices.Common.Interfaces;
    
    /// <summary>
    /// There are no comments for MobileSession in the schema.
    /// </summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileSession")]
    [DataContract(IsReference=true)]
    public class MobileSession : BusinessEntity
    {
        /// <summary>
        /// Create a new MobileSession object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="EndDateTime">Initial value of the EndDateTime property.</param>
        /// <param name="MemberPrice">Initial value of the MemberPrice property.</param>
        /// <param name="Location">Initial value of the Location property.</param>
        /// <param name="OrgID">Initial value of the OrgID property.</param>
        /// <param name="Price">Initial value of the Price property.</param>
        /// <param name="OrgUnitID">Initial value of the OrgUnitID property.</param>
        /// <param name="StartDateTime">Initial value of the StartDateTime property.</param>
        /// <param name="SessionID">Initial value of the SessionID property.</param>
        /// <param name="Title">Initial value of the Title property.</param>
        /// <param name="YourPrice">Initial value of the YourPrice property.</param>
        /// <param name="YourPriceRateStructure">Initial value of the YourPriceRateStructure property.</param>
        /// <param name="YourPriceRateCode">Initial value of the YourPriceRateCode property.</param>
        public static MobileSession CreateMobileSession(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Description, global::System.String EndDateTime, global::System.Decimal MemberPrice, global::System.String Location, global::System.String OrgID, global::System.Decimal Price, global::System.String OrgUnitID, global::System.String StartDateTime, global::System.Int64 SessionID, global::System.String Title, global::System.Decimal YourPrice, global::System.String YourPriceRateStructure, global::System.String YourPriceRateCode)
        {
            // Builds the entity through its public setters rather than its fields, so each
            // assignment goes through the notification and validation path of the property it
            // sets; on this brand-new object those notifications fire before it is attached to any
            // context.
            MobileSession mobileSession = new MobileSession();
            // InternalKey is the entity key. A non-null value is stored as is. A null value equals
            // the fresh field's default, so the setter's inequality guard skips the assignment and
            // the key simply stays null.
            mobileSession.InternalKey = InternalKey;
            mobileSession.NavigationKey = NavigationKey;
            mobileSession.Description = Description;
            mobileSession.EndDateTime = EndDateTime;
            // The parameter is a non-nullable decimal and the property is decimal?, so the value
            // is wrapped implicitly; a factory-built object therefore never holds null here, and
            // for example 0m is stored as 0, not as null.
            mobileSession.MemberPrice = MemberPrice;
            mobileSession.Location = Location;
            mobileSession.OrgID = OrgID;
            mobileSession.Price = Price;
            mobileSession.OrgUnitID = OrgUnitID;
            mobileSession.StartDateTime = StartDateTime;
            // SessionID is widened the same way: the long argument becomes a long? that is never
            // null, so 42 is stored as 42.
            mobileSession.SessionID = SessionID;
            mobileSession.Title = Title;
            mobileSession.YourPrice = YourPrice;
            mobileSession.YourPriceRateStructure = YourPriceRateStructure;
            mobileSession.YourPriceRateCode = YourPriceRateCode;
            return mobileSession;
        }
        #region Primitive Properties
        
        /// <summary>
        /// Marked in the model as the entity key and non-nullable; changing it on an object that a
        /// context already tracks makes ReportPropertyChanging throw, because key members cannot be
        /// modified there.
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
                // String inequality compares contents, so assigning an equal string raises no
                // notifications and leaves the field untouched; only a real change reaches the
                // three steps below.
                if (_InternalKey != value)
                {
                    // Must come before the store: the state tracker takes the original value at
                    // this point, and a ReportPropertyChanged call without a matching
                    // ReportPropertyChanging throws.
                    ReportPropertyChanging("InternalKey");
                    // The false flag makes SetValidValue throw a ConstraintException for null, so
                    // replacing an existing key with null fails before the field is written and
                    // before the changed notification is raised.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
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
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // The true flag lets null through, so NavigationKey can be cleared; every
                    // other string property in this class passes the same flag.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;
        
        /// <summary>
        /// The end time is kept as text. Nothing here parses it or checks it against StartDateTime,
        /// so its format is whatever the caller supplies.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]        
        public global::System.String EndDateTime
        {
            get
            {
                return _EndDateTime;
            }
            set
            {
                if (_EndDateTime != value)
                {
                    ReportPropertyChanging("EndDateTime");
                    _EndDateTime = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EndDateTime");
                }
            }
        }
        private global::System.String _EndDateTime;
        
        /// <summary>
        /// Nullable in the model so that a missing price can be stored, although the factory always
        /// supplies a value.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> MemberPrice
        {
            get
            {
                return _MemberPrice;
            }
            set
            {
                // This is a lifted comparison on decimal?: null against 5m counts as a change, and
                // null against null does not. 5m against 5.00m also counts as no change, because
                // decimal equality ignores scale, so the scale already stored is kept.
                if (_MemberPrice != value)
                {
                    ReportPropertyChanging("MemberPrice");
                    // The Nullable overload of SetValidValue takes no flag and returns the value
                    // it is given, so null is accepted here.
                    _MemberPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberPrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _MemberPrice;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]        
        public global::System.String Location
        {
            get
            {
                return _Location;
            }
            set
            {
                if (_Location != value)
                {
                    ReportPropertyChanging("Location");
                    _Location = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Location");
                }
            }
        }
        private global::System.String _Location;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrgID
        {
            get
            {
                return _OrgID;
            }
            set
            {
                if (_OrgID != value)
                {
                    ReportPropertyChanging("OrgID");
                    _OrgID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgID");
                }
            }
        }
        private global::System.String _OrgID;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> Price
        {
            get
            {
                return _Price;
            }
            set
            {
                if (_Price != value)
                {
                    ReportPropertyChanging("Price");
                    _Price = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Price");
                }
            }
        }
        private Nullable<global::System.Decimal> _Price;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrgUnitID
        {
            get
            {
                return _OrgUnitID;
            }
            set
            {
                if (_OrgUnitID != value)
                {
                    ReportPropertyChanging("OrgUnitID");
                    _OrgUnitID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgUnitID");
                }
            }
        }
        private global::System.String _OrgUnitID;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]        
        public global::System.String StartDateTime
        {
            get
            {
                return _StartDateTime;
            }
            set
            {
                if (_StartDateTime != value)
                {
                    ReportPropertyChanging("StartDateTime");
                    _StartDateTime = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StartDateTime");
                }
            }
        }
        private global::System.String _StartDateTime;
        
        /// <summary>
        /// A plain nullable number stored alongside the key, not part of it; the entity is
        /// identified by InternalKey alone.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> SessionID
        {
            get
            {
                return _SessionID;
            }
            set
            {
                if (_SessionID != value)
                {
                    ReportPropertyChanging("SessionID");
                    _SessionID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SessionID");
                }
            }
        }
        private Nullable<global::System.Int64> _SessionID;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Title
        {
            get
            {
                return _Title;
            }
            set
            {
                if (_Title != value)
                {
                    ReportPropertyChanging("Title");
                    _Title = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Title");
                }
            }
        }
        private global::System.String _Title;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]        
        public Nullable<global::System.Decimal> YourPrice
        {
            get
            {
                return _YourPrice;
            }
            set
            {
                if (_YourPrice != value)
                {
                    ReportPropertyChanging("YourPrice");
                    _YourPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _YourPrice;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String YourPriceRateStructure
        {
            get
            {
                return _YourPriceRateStructure;
            }
            set
            {
                if (_YourPriceRateStructure != value)
                {
                    ReportPropertyChanging("YourPriceRateStructure");
                    _YourPriceRateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourPriceRateStructure");
                }
            }
        }
        private global::System.String _YourPriceRateStructure;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String YourPriceRateCode
        {
            get
            {
                return _YourPriceRateCode;
            }
            set
            {
                if (_YourPriceRateCode != value)
                {
                    ReportPropertyChanging("YourPriceRateCode");
                    _YourPriceRateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourPriceRateCode");
                }
            }
        }
        private global::System.String _YourPriceRateCode;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// Single-valued link to a MobileGetSessionDetailOutput. XmlIgnore and SoapIgnore keep the
        /// XML and SOAP serializers from following it, while DataMember lets the data contract
        /// serializer write it.
        /// </summary>
        [DataMemberAttribute()]
        [XmlIgnore()]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetSessionDetailOutputSessionDetailToMobileSession", "MobileGetSessionDetailOutput")]
        public MobileGetSessionDetailOutput SessionDetail
        {
            get
            {
                // Reads through the relationship manager using the fully qualified relationship
                // name and the target role. Both strings must match the relationship declared in
                // the model. Value is null when no related object is set or loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetSessionDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetSessionDetailOutputSessionDetailToMobileSession", "MobileGetSessionDetailOutput").Value;
            }
            // Assigning Value replaces the related object on the reference; assigning null removes
            // the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetSessionDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetSessionDetailOutputSessionDetailToMobileSession", "MobileGetSessionDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// Exposes the EntityReference object itself so callers can load or inspect the link.
        /// Browsable(false) hides it from designers, but DataMember still serializes it next to
        /// SessionDetail.
        /// </summary>
        [DataMemberAttribute()]
        [Browsable(false)]
        public EntityReference<MobileGetSessionDetailOutput> SessionDetailReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetSessionDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetSessionDetailOutputSessionDetailToMobileSession", "MobileGetSessionDetailOutput");
            }
            set
            {
                // A null assignment is ignored, so this setter can only install a reference
                // object, such as one a deserializer supplies; clearing the link goes through
                // SessionDetail instead.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetSessionDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetSessionDetailOutputSessionDetailToMobileSession", "MobileGetSessionDetailOutput", value);
                }
            }
        }
        
        /// <summary>
        /// Same pattern as SessionDetail, for the link to a MobileGetSessionListOutput under its
        /// own relationship name; it is likewise left out of XML and SOAP output.
        /// </summary>
        [DataMemberAttribute()]
        [XmlIgnore()]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetSessionListOutputSessionListToMobileSession", "MobileGetSessionListOutput")]
        public MobileGetSessionListOutput SessionList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetSessionListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetSessionListOutputSessionListToMobileSession", "MobileGetSessionListOutput").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetSessionListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetSessionListOutputSessionListToMobileSession", "MobileGetSessionListOutput").Value = value;
            }
        }
        /// <summary>
        /// The EntityReference behind SessionList, with the same rules as SessionDetailReference.
        /// </summary>
        [DataMemberAttribute()]
        [Browsable(false)]
        public EntityReference<MobileGetSessionListOutput> SessionListReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetSessionListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetSessionListOutputSessionListToMobileSession", "MobileGetSessionListOutput");
            }
            set
            {
                // Null is skipped here as well; to remove the link, set SessionList to null.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetSessionListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetSessionListOutputSessionListToMobileSession", "MobileGetSessionListOutput", value);
                }
            }
        }

        /// <summary>
        /// Collection navigation to MobileFloorPlan. XmlSerializer writes it as a FloorPlan element
        /// with one MobileFloorPlan child per item, and SOAP serialization skips it.
        /// </summary>
        [DataMemberAttribute()]        
        [XmlArray("FloorPlan")]
        [XmlArrayItem(Type = typeof(MobileFloorPlan), ElementName = "MobileFloorPlan")]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileSessionFloorPlanToMobileFloorPlan", "MobileFloorPlan")]
        public EntityCollection<MobileFloorPlan> FloorPlan
        {
            get
            {
                // Returns the tracked collection from the relationship manager. Repeated calls
                // give the same collection for this entity, and an empty collection rather than
                // null when nothing is related.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileFloorPlan>("Milerel.DataServices.EF.Model.Base.DataModel.MobileSessionFloorPlanToMobileFloorPlan", "MobileFloorPlan");
            }
            set
            {
                // Null is ignored. A non-null collection is installed with
                // InitializeRelatedCollection, which lets a deserializer hand a whole collection
                // to the entity.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileFloorPlan>("Milerel.DataServices.EF.Model.Base.DataModel.MobileSessionFloorPlanToMobileFloorPlan", "MobileFloorPlan", value);
                }
            }
        }

        /// <summary>
        /// Collection of MobileSpeaker, written to XML as a SpeakerList element with MobileSpeaker
        /// items; its get and set rules are the same as FloorPlan's.
        /// </summary>
        [DataMemberAttribute()]        
        [XmlArray("SpeakerList")]
        [XmlArrayItem(Type = typeof(MobileSpeaker), ElementName = "MobileSpeaker")]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileSessionSpeakerListToMobileSpeaker", "MobileSpeaker")]
        public EntityCollection<MobileSpeaker> SpeakerList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileSpeaker>("Milerel.DataServices.EF.Model.Base.DataModel.MobileSessionSpeakerListToMobileSpeaker", "MobileSpeaker");
            }
            set
            {
                // As with FloorPlan, assigning null leaves the existing collection in place.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileSpeaker>("Milerel.DataServices.EF.Model.Base.DataModel.MobileSessionSpeakerListToMobileSpeaker", "MobileSpeaker", value);
                }
            }
        }

        #endregion
    }
    
    #endregion
    
}

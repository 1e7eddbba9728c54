/*
 * Defines an Entity Framework entity for a session record with fifteen scalar properties, two
 * links that each point to one output entity, and two collections, one of floor plans and one of
 * speakers. A static factory builds an instance and fills every scalar through the property
 * setters, so the same checks and change notifications run as for later edits. Each scalar setter
 * compares the new value with the stored one and, only when they differ, wraps the write in
 * ReportPropertyChanging and ReportPropertyChanged so the object context's change tracker records
 * it. Navigation properties keep no fields of their own. They read and write through the
 * relationship manager, keyed by relationship-name and target-role strings that must match the
 * model exactly. The class is marked for data-contract serialization with IsReference=true, so
 * object references are kept rather than copied when graphs are serialized.
 */
using System;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileSession")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class MobileSession : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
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
            // Builds the object with the default constructor, then assigns through the public
            // setters rather than the backing fields, so every value passes the equality check and
            // SetValidValue. A null InternalKey therefore throws a ConstraintException here. The
            // decimal and Int64 parameters are non-nullable, so an instance made by this factory
            // always has MemberPrice, Price, SessionID and YourPrice holding a value, never null.
            // To leave one of them null, construct the object directly and set only the properties
            // needed.
            MobileSession mobileSession = new MobileSession();
            mobileSession.InternalKey = InternalKey;
            mobileSession.NavigationKey = NavigationKey;
            mobileSession.Description = Description;
            mobileSession.EndDateTime = EndDateTime;
            // The Decimal argument converts implicitly to Nullable<Decimal>, so passing 0m stores
            // a real value of 0 rather than null.
            mobileSession.MemberPrice = MemberPrice;
            mobileSession.Location = Location;
            mobileSession.OrgID = OrgID;
            mobileSession.Price = Price;
            mobileSession.OrgUnitID = OrgUnitID;
            mobileSession.StartDateTime = StartDateTime;
            // The Int64 argument converts implicitly to Nullable<Int64>, so SessionID ends up
            // non-null even when the caller passes 0.
            mobileSession.SessionID = SessionID;
            mobileSession.Title = Title;
            mobileSession.YourPrice = YourPrice;
            mobileSession.YourPriceRateStructure = YourPriceRateStructure;
            mobileSession.YourPriceRateCode = YourPriceRateCode;
            return mobileSession;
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
                // String != compares contents, so assigning an equal string, or null over null,
                // skips both notifications and the entity is not marked modified. Only a real
                // change reaches the tracker.
                if (_InternalKey != value)
                {
                    // Reported before the field is written so the tracker sees the value as it was
                    // before the change. Moving this call below the assignment would hand the
                    // tracker the new value instead.
                    this.ReportPropertyChanging("InternalKey");
                    // The false argument matches IsNullable=false on this entity-key property.
                    // SetValidValue throws a ConstraintException for null, so the field is left as
                    // it was and ReportPropertyChanged is not reached.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // Reported after the write so listeners reading the property get the new
                    // value.
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key. It starts as null, so an instance created with the
        /// constructor has no usable key until InternalKey is assigned.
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
                    this.ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through unchanged. Every other string property in
                    // this class follows the same pattern; only InternalKey passes false.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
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
                    this.ReportPropertyChanging("Description");
                    _Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("EndDateTime");
                    // The end time is stored as plain text, not as a DateTime, so no format or
                    // range check happens here. Any string is accepted, including one that does
                    // not parse as a date.
                    _EndDateTime = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("EndDateTime");
                }
            }
        }
        private global::System.String _EndDateTime;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> MemberPrice
        {
            get
            {
                return _MemberPrice;
            }
            set
            {
                // This uses lifted != on Nullable<Decimal>. For example, null to 5 counts as a
                // change, while null to null does not. 5.0m to 5.00m also counts as equal, because
                // decimal equality ignores trailing zeros, so the stored scale stays 5.0 and no
                // notification fires.
                if (_MemberPrice != value)
                {
                    this.ReportPropertyChanging("MemberPrice");
                    // The one-argument SetValidValue overload for nullable value types performs no
                    // null check, which matches IsNullable=true in the attribute.
                    _MemberPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("MemberPrice");
                }
            }
        }
        /// <summary>
        /// Holds null until set. Only the factory's non-nullable parameter guarantees a value.
        /// </summary>
        private Nullable<global::System.Decimal> _MemberPrice;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("Location");
                    _Location = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Location");
                }
            }
        }
        private global::System.String _Location;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("OrgID");
                    _OrgID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrgID");
                }
            }
        }
        private global::System.String _OrgID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> Price
        {
            get
            {
                return _Price;
            }
            set
            {
                // Same comparison rules as MemberPrice. Nothing in this class ties Price,
                // MemberPrice and YourPrice to one another, so each can change without the others.
                if (_Price != value)
                {
                    this.ReportPropertyChanging("Price");
                    _Price = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("Price");
                }
            }
        }
        private Nullable<global::System.Decimal> _Price;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("OrgUnitID");
                    _OrgUnitID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrgUnitID");
                }
            }
        }
        private global::System.String _OrgUnitID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("StartDateTime");
                    // Stored as free text like EndDateTime. Nothing here checks that the start
                    // comes before the end or that either one is a valid date.
                    _StartDateTime = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("StartDateTime");
                }
            }
        }
        private global::System.String _StartDateTime;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int64> SessionID
        {
            get
            {
                return _SessionID;
            }
            set
            {
                // Changing null to 0 counts as a change and raises both notifications, because a
                // null Nullable<Int64> never equals 0.
                if (_SessionID != value)
                {
                    this.ReportPropertyChanging("SessionID");
                    _SessionID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SessionID");
                }
            }
        }
        /// <summary>
        /// Nullable even though the factory always supplies a value, so code reading SessionID must
        /// handle null for instances built without the factory.
        /// </summary>
        private Nullable<global::System.Int64> _SessionID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("Title");
                    _Title = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Title");
                }
            }
        }
        private global::System.String _Title;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> YourPrice
        {
            get
            {
                return _YourPrice;
            }
            set
            {
                // Same nullable-decimal rules as Price. For example, setting 12.50m over a stored
                // 12.5m is treated as no change.
                if (_YourPrice != value)
                {
                    this.ReportPropertyChanging("YourPrice");
                    _YourPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("YourPrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _YourPrice;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("YourPriceRateStructure");
                    // Nulls are allowed here, so the rate structure may be null while YourPrice
                    // holds a value; nothing in this class requires the two to be set together.
                    _YourPriceRateStructure = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("YourPriceRateStructure");
                }
            }
        }
        private global::System.String _YourPriceRateStructure;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("YourPriceRateCode");
                    // Nulls are allowed, and no check links this code to YourPrice or
                    // YourPriceRateStructure.
                    _YourPriceRateCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("YourPriceRateCode");
                }
            }
        }
        private global::System.String _YourPriceRateCode;

        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetSessionDetailOutputSessionDetailToMobileSession", "MobileGetSessionDetailOutput")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetSessionDetailOutput SessionDetail
        {
            // XmlIgnore and SoapIgnore keep this property out of XML and SOAP output, while
            // DataMember still includes it in data-contract serialization. Each call looks up the
            // EntityReference by relationship name and role instead of caching it, and returns
            // whatever related MobileGetSessionDetailOutput it currently holds, or null when there
            // is none.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetSessionDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetSessionDetailOutputSessionDetailToMobileSession", "MobileGetSessionDetailOutput").Value;
            }
            // Assigning to Value links this entity to the given output entity or relinks it.
            // Assigning null removes the link, unlike the SessionDetailReference setter, which
            // ignores null.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetSessionDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetSessionDetailOutputSessionDetailToMobileSession", "MobileGetSessionDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetSessionDetailOutput> SessionDetailReference
        {
            // Returns the EntityReference object itself, which carries the related key and load
            // state as well as the value. Browsable(false) hides it from designers and property
            // grids. The relationship name and role strings must stay identical to those in
            // SessionDetail, or the two properties would refer to different relationships.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetSessionDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetSessionDetailOutputSessionDetailToMobileSession", "MobileGetSessionDetailOutput");
            }
            set
            {
                // A null assignment is ignored and leaves the current reference in place. A
                // non-null reference is bound to this entity by InitializeRelatedReference.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetSessionDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetSessionDetailOutputSessionDetailToMobileSession", "MobileGetSessionDetailOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetSessionListOutputSessionListToMobileSession", "MobileGetSessionListOutput")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetSessionListOutput SessionList
        {
            // Like SessionDetail, this is excluded from XML and SOAP output but kept for data
            // contracts, and it reads the related MobileGetSessionListOutput through the
            // relationship manager on each call.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetSessionListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetSessionListOutputSessionListToMobileSession", "MobileGetSessionListOutput").Value;
            }
            // Setting null removes the link to the list output. Setting an entity replaces any
            // existing link, because the reference holds at most one entity.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetSessionListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetSessionListOutputSessionListToMobileSession", "MobileGetSessionListOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetSessionListOutput> SessionListReference
        {
            // Shares the relationship name and role with SessionList, so both properties work on
            // the same underlying EntityReference.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetSessionListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetSessionListOutputSessionListToMobileSession", "MobileGetSessionListOutput");
            }
            set
            {
                // Null is ignored here as well. Only a non-null reference is passed to
                // InitializeRelatedReference.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetSessionListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetSessionListOutputSessionListToMobileSession", "MobileGetSessionListOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayAttribute("FloorPlan")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="MobileFloorPlan", Type=typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFloorPlan))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileSessionFloorPlanToMobileFloorPlan", "MobileFloorPlan")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFloorPlan> FloorPlan
        {
            // XmlArray and XmlArrayItem make XML output wrap the items in a FloorPlan element with
            // one MobileFloorPlan element per item. The getter returns the live EntityCollection,
            // so floor plans are added or removed through it rather than by assigning a new
            // collection.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFloorPlan>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSessionFloorPlanToMobileFloorPlan", "MobileFloorPlan");
            }
            set
            {
                // A null collection is ignored. A non-null one is bound to this entity by
                // InitializeRelatedCollection under the same relationship name and role as the
                // getter.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFloorPlan>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSessionFloorPlanToMobileFloorPlan", "MobileFloorPlan", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayAttribute("SpeakerList")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="MobileSpeaker", Type=typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSpeaker))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileSessionSpeakerListToMobileSpeaker", "MobileSpeaker")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSpeaker> SpeakerList
        {
            // In XML output, speakers appear inside a SpeakerList element as MobileSpeaker items.
            // The returned EntityCollection is live, so changes made to it change this entity's
            // relationships.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSpeaker>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSessionSpeakerListToMobileSpeaker", "MobileSpeaker");
            }
            set
            {
                // As with FloorPlan, null is ignored, and a non-null collection is attached
                // through InitializeRelatedCollection using the speaker relationship name and
                // role.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSpeaker>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSessionSpeakerListToMobileSpeaker", "MobileSpeaker", value);
                }
            }
        }

        #endregion
    }
}

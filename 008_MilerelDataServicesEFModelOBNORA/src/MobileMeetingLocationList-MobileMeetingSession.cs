/*
 * Defines two Entity Framework entity classes. Each is a set of change-tracked scalar properties
 * plus navigation properties resolved through the relationship manager. Each static Create method
 * builds a new instance and assigns its arguments through the public setters, so construction gets
 * the same change reporting and null validation as later edits. Every scalar setter compares the
 * new value with the stored one, then brackets the store with ReportPropertyChanging and
 * ReportPropertyChanged, passing the value through StructuralObject.SetValidValue. Navigation
 * properties keep no fields; on every access they look up their related end by relationship name
 * and role name, so those strings must match the EDM relationship attributes.
 */
using System;
using System.ComponentModel;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    /// <summary>
    /// The EF runtime matches this class to the conceptual type by the NamespaceName and Name given
    /// here, so renaming the class alone does not change the mapping. IsReference=true makes
    /// DataContractSerializer keep object identity, so an instance reached twice through
    /// relationships is written once and referenced afterwards.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileMeetingLocationList")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileMeetingLocationList : BusinessEntity
    {

        #region Factory Method
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public static MobileMeetingLocationList CreateMobileMeetingLocationList(string InternalKey, string NavigationKey, string Code, int Count, string Description)
        {
            // Assigning through the properties rather than the fields means InternalKey is checked
            // for null here, and each assignment produces the change reports even on a new
            // instance.
            MobileMeetingLocationList mobileMeetingLocationList = new MobileMeetingLocationList();
            mobileMeetingLocationList.InternalKey = InternalKey;
            mobileMeetingLocationList.NavigationKey = NavigationKey;
            mobileMeetingLocationList.Code = Code;
            // Count is an int parameter but a Nullable<int> property. The implicit conversion
            // means an instance built here always has a value: passing 0 stores 0, not null. Only
            // a direct assignment can make it null.
            mobileMeetingLocationList.Count = Count;
            mobileMeetingLocationList.Description = Description;
            return mobileMeetingLocationList;
        }

        #endregion 

        /// <summary>
        /// Backing store for Code. Only the setter below writes it, so every change to it goes
        /// through the change reports.
        /// </summary>
        private string _Code;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Code
        {
            get
            {
                return this._Code;
            }
            set
            {
                // Skips both reports when nothing changes. String != compares contents ordinally,
                // so assigning an equal string from another source does nothing, and assigning
                // null over null is also a no-op.
                if (this._Code != value)
                {
                    // Changing is reported before the field is overwritten so the tracking layer
                    // can see the original value. Changed follows only after the new value is
                    // stored.
                    this.ReportPropertyChanging("Code");
                    // The true flag declares the column nullable, so SetValidValue lets null
                    // through. This must agree with IsNullable=true in the attribute above.
                    this._Code = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Code");
                }
            }
        }
    
        /// <summary>
        /// Stored as nullable so an entity with no count can be represented, even though the
        /// factory always supplies a number.
        /// </summary>
        private Nullable<int> _Count;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<int> Count
        {
            get
            {
                return this._Count;
            }
            set
            {
                // Uses lifted != on Nullable<int>. Null to 5 counts as a change and is reported;
                // null to null and 5 to 5 do not.
                if (this._Count != value)
                {
                    this.ReportPropertyChanging("Count");
                    // The Nullable overload of SetValidValue has no null check to make, so any
                    // value, including null, is stored as given.
                    this._Count = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("Count");
                }
            }
        }
    
        private string _Description;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Description
        {
            get
            {
                return this._Description;
            }
            set
            {
                // Same guard-and-report pattern as Code. Description accepts null through the true
                // flag below.
                if (this._Description != value)
                {
                    this.ReportPropertyChanging("Description");
                    this._Description = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Description");
                }
            }
        }

        /// <summary>
        /// InternalKey is the only property in this class marked EntityKeyProperty=true, so it
        /// alone forms the entity key that EF uses to tell instances apart within a context.
        /// </summary>
        private string _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string InternalKey
        {
            get
            {
                return this._InternalKey;
            }
            set
            {
                // For an entity attached to an object context, EF rejects a change to a key
                // property when the change is reported. Set this value before the entity is
                // attached.
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // The false flag makes SetValidValue throw a ConstraintException for null.
                    // Because the throw comes after ReportPropertyChanging, the field keeps its
                    // old value and no Changed report follows.
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }

        /// <summary>
        /// An ordinary nullable column, not part of the key. It is stored and reported exactly like
        /// Code.
        /// </summary>
        private string _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileICalendarLocationListCountToMobileMeetingLocationList", "MobileICalendar")]
        public MobileICalendar LocationListCount
        {
            // Returns the related MobileICalendar, or null when none is related or it has not been
            // loaded. The relationship name is the attribute's namespace and relationship name
            // joined by a dot, "Milerel.DataServices.EF.Model.OBNORA.DataModel" + "." +
            // "MobileICalendarLocationListCountToMobileMeetingLocationList", and "MobileICalendar"
            // is the target role. The cast relies on the base type implementing
            // IEntityWithRelationships.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileICalendar>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendarLocationListCountToMobileMeetingLocationList", "MobileICalendar").Value;
            }
            // Assigning sets Value on the same EntityReference, replacing the related entity.
            // Assigning null removes the relationship from this side.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileICalendar>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendarLocationListCountToMobileMeetingLocationList", "MobileICalendar").Value = value;
            }
        }

        /// <summary>
        /// Exposes the EntityReference itself so callers can use IsLoaded, Load or EntityKey.
        /// Browsable(false) hides it from designers. Unlike LocationListCount it carries no
        /// XmlIgnore.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileICalendar> LocationListCountReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileICalendar>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendarLocationListCountToMobileMeetingLocationList", "MobileICalendar");
            }
            set
            {
                // Null is ignored, so a serializer writing an empty member leaves the current
                // reference in place. A non-null reference, such as one rebuilt by data-contract
                // deserialization, is attached with InitializeRelatedReference rather than by
                // copying its Value.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileICalendar>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendarLocationListCountToMobileMeetingLocationList", "MobileICalendar", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// Second entity type. It uses the same key and change-reporting pattern as
    /// MobileMeetingLocationList but has more columns, one reference navigation property and four
    /// collection navigation properties.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileMeetingSession")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileMeetingSession : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        public static MobileMeetingSession CreateMobileMeetingSession(string InternalKey, string NavigationKey, string Description, string OrgID, string EndDateTime, string Location, string OrgUnitID, string StartDateTime, decimal MemberPrice, decimal Price, string ProductStatus, long SessionID, string Title, global::System.DateTime UTCStartDateTime, global::System.DateTime UTCEndDateTime, string LocationDescription, decimal YourPrice, string YourPriceRateStructure, string YourPriceRateCode)
        {
            // InternalKey is assigned first, so a null key throws before any other property is set
            // and the new instance is never returned.
            MobileMeetingSession mobileMeetingSession = new MobileMeetingSession();
            mobileMeetingSession.InternalKey = InternalKey;
            mobileMeetingSession.NavigationKey = NavigationKey;
            mobileMeetingSession.Description = Description;
            mobileMeetingSession.OrgID = OrgID;
            // EndDateTime and StartDateTime are strings, kept apart from UTCStartDateTime and
            // UTCEndDateTime. Nothing here derives one pair from the other, so setting one pair
            // leaves the other unchanged.
            mobileMeetingSession.EndDateTime = EndDateTime;
            mobileMeetingSession.Location = Location;
            mobileMeetingSession.OrgUnitID = OrgUnitID;
            mobileMeetingSession.StartDateTime = StartDateTime;
            // The decimal, long and DateTime parameters are non-nullable while their properties
            // are nullable. A session built here therefore always has MemberPrice, Price,
            // SessionID, both UTC times and YourPrice set; default(DateTime) is stored as a value,
            // not as null.
            mobileMeetingSession.MemberPrice = MemberPrice;
            mobileMeetingSession.Price = Price;
            mobileMeetingSession.ProductStatus = ProductStatus;
            mobileMeetingSession.SessionID = SessionID;
            mobileMeetingSession.Title = Title;
            mobileMeetingSession.UTCStartDateTime = UTCStartDateTime;
            mobileMeetingSession.UTCEndDateTime = UTCEndDateTime;
            mobileMeetingSession.LocationDescription = LocationDescription;
            mobileMeetingSession.YourPrice = YourPrice;
            mobileMeetingSession.YourPriceRateStructure = YourPriceRateStructure;
            mobileMeetingSession.YourPriceRateCode = YourPriceRateCode;
            return mobileMeetingSession;
        }

        #endregion

        /// <summary>
        /// Backing store for Description. It is written only by the setter below.
        /// </summary>
        private string _Description;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Description
        {
            get
            {
                return this._Description;
            }
            set
            {
                // Equal strings skip both reports, so re-assigning an unchanged Description does
                // not mark the entity as modified.
                if (this._Description != value)
                {
                    this.ReportPropertyChanging("Description");
                    this._Description = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Description");
                }
            }
        }
    
        /// <summary>
        /// OrgID is held as a nullable string column, not a number. Any text, including null, is
        /// accepted.
        /// </summary>
        private string _OrgID;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string OrgID
        {
            get
            {
                return this._OrgID;
            }
            set
            {
                if (this._OrgID != value)
                {
                    this.ReportPropertyChanging("OrgID");
                    // The true flag allows null, matching IsNullable=true in the attribute above.
                    this._OrgID = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrgID");
                }
            }
        }
    
        /// <summary>
        /// Free-form text. Nothing in this class parses or checks it as a date.
        /// </summary>
        private string _EndDateTime;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string EndDateTime
        {
            get
            {
                return this._EndDateTime;
            }
            set
            {
                if (this._EndDateTime != value)
                {
                    this.ReportPropertyChanging("EndDateTime");
                    // Stored as given. Changing it does not update UTCEndDateTime.
                    this._EndDateTime = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("EndDateTime");
                }
            }
        }
    
        /// <summary>
        /// Separate from LocationDescription below. Each has its own field and change reports.
        /// </summary>
        private string _Location;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Location
        {
            get
            {
                return this._Location;
            }
            set
            {
                if (this._Location != value)
                {
                    this.ReportPropertyChanging("Location");
                    this._Location = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Location");
                }
            }
        }
    
        /// <summary>
        /// Nullable text column, handled with the same guard-and-report pattern as OrgID.
        /// </summary>
        private string _OrgUnitID;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string OrgUnitID
        {
            get
            {
                return this._OrgUnitID;
            }
            set
            {
                if (this._OrgUnitID != value)
                {
                    this.ReportPropertyChanging("OrgUnitID");
                    this._OrgUnitID = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrgUnitID");
                }
            }
        }
    
        /// <summary>
        /// Free-form text like EndDateTime. No ordering between start and end is enforced here.
        /// </summary>
        private string _StartDateTime;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string StartDateTime
        {
            get
            {
                return this._StartDateTime;
            }
            set
            {
                if (this._StartDateTime != value)
                {
                    this.ReportPropertyChanging("StartDateTime");
                    this._StartDateTime = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("StartDateTime");
                }
            }
        }
    
        /// <summary>
        /// Nullable so a session with no member price can be stored, although the factory always
        /// passes a value.
        /// </summary>
        private Nullable<decimal> _MemberPrice;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<decimal> MemberPrice
        {
            get
            {
                return this._MemberPrice;
            }
            set
            {
                // Decimal equality ignores scale: 1.0m != 1.00m is false. Changing only the scale
                // is therefore not reported, and the old representation stays stored.
                if (this._MemberPrice != value)
                {
                    this.ReportPropertyChanging("MemberPrice");
                    this._MemberPrice = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("MemberPrice");
                }
            }
        }
    
        /// <summary>
        /// Kept independent of MemberPrice and YourPrice. No property here computes one price from
        /// another.
        /// </summary>
        private Nullable<decimal> _Price;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<decimal> Price
        {
            get
            {
                return this._Price;
            }
            set
            {
                // Lifted comparison: null to 0 is reported as a change, while 0 to 0.00 is not.
                if (this._Price != value)
                {
                    this.ReportPropertyChanging("Price");
                    this._Price = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("Price");
                }
            }
        }
    
        /// <summary>
        /// Nullable text. No set of allowed status values is checked here.
        /// </summary>
        private string _ProductStatus;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ProductStatus
        {
            get
            {
                return this._ProductStatus;
            }
            set
            {
                if (this._ProductStatus != value)
                {
                    this.ReportPropertyChanging("ProductStatus");
                    this._ProductStatus = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ProductStatus");
                }
            }
        }
    
        /// <summary>
        /// Despite its name, SessionID is not part of the entity key (EntityKeyProperty=false);
        /// only InternalKey is.
        /// </summary>
        private Nullable<long> _SessionID;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<long> SessionID
        {
            get
            {
                return this._SessionID;
            }
            set
            {
                // Lifted != on Nullable<long>. Null to 7 is a change; 7 to 7 is not.
                if (this._SessionID != value)
                {
                    this.ReportPropertyChanging("SessionID");
                    this._SessionID = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SessionID");
                }
            }
        }
    
        /// <summary>
        /// Nullable text with the usual guard-and-report pattern.
        /// </summary>
        private string _Title;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Title
        {
            get
            {
                return this._Title;
            }
            set
            {
                if (this._Title != value)
                {
                    this.ReportPropertyChanging("Title");
                    this._Title = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Title");
                }
            }
        }
    
        /// <summary>
        /// Nullable DateTime column. The Kind of the stored value is not checked or converted here.
        /// </summary>
        private Nullable<global::System.DateTime> _UTCStartDateTime;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> UTCStartDateTime
        {
            get
            {
                return this._UTCStartDateTime;
            }
            set
            {
                // DateTime equality compares ticks only and ignores Kind. Assigning the same ticks
                // with a different Kind counts as no change, so the old Kind stays stored.
                if (this._UTCStartDateTime != value)
                {
                    this.ReportPropertyChanging("UTCStartDateTime");
                    // The Nullable overload stores the value unchanged, so no UTC conversion
                    // happens on assignment.
                    this._UTCStartDateTime = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("UTCStartDateTime");
                }
            }
        }
    
        /// <summary>
        /// Mirrors UTCStartDateTime. No check keeps the end after the start.
        /// </summary>
        private Nullable<global::System.DateTime> _UTCEndDateTime;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> UTCEndDateTime
        {
            get
            {
                return this._UTCEndDateTime;
            }
            set
            {
                if (this._UTCEndDateTime != value)
                {
                    this.ReportPropertyChanging("UTCEndDateTime");
                    // Stored as given, after the Changing report, so tracking sees the previous
                    // end time.
                    this._UTCEndDateTime = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("UTCEndDateTime");
                }
            }
        }
    
        /// <summary>
        /// Text column separate from Location, with the same null handling.
        /// </summary>
        private string _LocationDescription;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string LocationDescription
        {
            get
            {
                return this._LocationDescription;
            }
            set
            {
                if (this._LocationDescription != value)
                {
                    this.ReportPropertyChanging("LocationDescription");
                    this._LocationDescription = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("LocationDescription");
                }
            }
        }
    
        /// <summary>
        /// Nullable decimal, always set by the factory. The scale caveat described for MemberPrice
        /// applies here too.
        /// </summary>
        private Nullable<decimal> _YourPrice;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<decimal> YourPrice
        {
            get
            {
                return this._YourPrice;
            }
            set
            {
                // Equal values skip reporting. A change from null to any amount, including 0, is
                // reported.
                if (this._YourPrice != value)
                {
                    this.ReportPropertyChanging("YourPrice");
                    this._YourPrice = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("YourPrice");
                }
            }
        }
    
        /// <summary>
        /// Nullable text stored alongside YourPrice. Nothing ties the two together when either
        /// changes.
        /// </summary>
        private string _YourPriceRateStructure;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string YourPriceRateStructure
        {
            get
            {
                return this._YourPriceRateStructure;
            }
            set
            {
                if (this._YourPriceRateStructure != value)
                {
                    this.ReportPropertyChanging("YourPriceRateStructure");
                    this._YourPriceRateStructure = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("YourPriceRateStructure");
                }
            }
        }
    
        /// <summary>
        /// Nullable text, reported and stored like YourPriceRateStructure.
        /// </summary>
        private string _YourPriceRateCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string YourPriceRateCode
        {
            get
            {
                return this._YourPriceRateCode;
            }
            set
            {
                if (this._YourPriceRateCode != value)
                {
                    this.ReportPropertyChanging("YourPriceRateCode");
                    this._YourPriceRateCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("YourPriceRateCode");
                }
            }
        }

        /// <summary>
        /// The only property in this class marked EntityKeyProperty=true, so it alone identifies a
        /// session within a context.
        /// </summary>
        private string _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string InternalKey
        {
            get
            {
                return this._InternalKey;
            }
            set
            {
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // A null key throws ConstraintException here, after the Changing report and
                    // before the field is touched.
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }

        /// <summary>
        /// Nullable, non-key column. The false in the key setter above does not apply here.
        /// </summary>
        private string _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetMeetingSessionListOutputSessionListToMobileMeetingSession", "MobileGetMeetingSessionListOutput")]
        public MobileGetMeetingSessionListOutput SessionList
        {
            // Same lookup pattern as LocationListCount, with role
            // MobileGetMeetingSessionListOutput. It returns null when no output entity is related
            // or loaded. XmlIgnore leaves this link out of XML output.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetMeetingSessionListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetMeetingSessionListOutputSessionListToMobileMeetingSession", "MobileGetMeetingSessionListOutput").Value;
            }
            // Assigning an output entity moves the session to it on this side; assigning null
            // detaches it.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetMeetingSessionListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetMeetingSessionListOutputSessionListToMobileMeetingSession", "MobileGetMeetingSessionListOutput").Value = value;
            }
        }

        /// <summary>
        /// Gives direct access to the EntityReference for loading or key inspection without
        /// fetching Value.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileGetMeetingSessionListOutput> SessionListReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetMeetingSessionListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetMeetingSessionListOutputSessionListToMobileMeetingSession", "MobileGetMeetingSessionListOutput");
            }
            set
            {
                // Null is skipped. A non-null reference is attached through
                // InitializeRelatedReference, as in LocationListCountReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetMeetingSessionListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetMeetingSessionListOutputSessionListToMobileMeetingSession", "MobileGetMeetingSessionListOutput", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [XmlArrayAttribute("Track")]
        [XmlArrayItemAttribute(Type = typeof(MobileTracks), ElementName = "MobileTracks")]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileMeetingSessionTrackToMobileTracks", "MobileTracks")]
        public EntityCollection<MobileTracks> Track
        {
            // Returns the relationship's EntityCollection, which is empty until items are added or
            // loaded. XmlSerializer writes it as a Track element with one MobileTracks child per
            // item, and SoapIgnore keeps it out of SOAP-encoded output.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileTracks>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSessionTrackToMobileTracks", "MobileTracks");
            }
            // Lets serializers supply a collection for this end. Callers normally add and remove
            // through the getter's collection instead.
            set
            {
                // Null is skipped, so an empty serialized member leaves the current collection in
                // place. A non-null collection is attached with InitializeRelatedCollection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileTracks>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSessionTrackToMobileTracks", "MobileTracks", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [XmlArrayAttribute("Materials")]
        [XmlArrayItemAttribute(Type = typeof(MobileMaterial), ElementName = "MobileMaterial")]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileMeetingSessionMaterialsToMobileMaterial", "MobileMaterial")]
        public EntityCollection<MobileMaterial> Materials
        {
            // Same collection lookup as Track, for the MobileMaterial role. In XML it appears as a
            // Materials element with one MobileMaterial child per item.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileMaterial>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSessionMaterialsToMobileMaterial", "MobileMaterial");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileMaterial>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSessionMaterialsToMobileMaterial", "MobileMaterial", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [XmlArrayAttribute("Speakers")]
        [XmlArrayItemAttribute(Type = typeof(MobileSpeaker), ElementName = "MobileSpeaker")]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileMeetingSessionSpeakersToMobileSpeaker", "MobileSpeaker")]
        public EntityCollection<MobileSpeaker> Speakers
        {
            // Collection of related MobileSpeaker entities, written to XML as Speakers with one
            // MobileSpeaker child per item.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileSpeaker>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSessionSpeakersToMobileSpeaker", "MobileSpeaker");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileSpeaker>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSessionSpeakersToMobileSpeaker", "MobileSpeaker", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [XmlArrayAttribute("Sponsors")]
        [XmlArrayItemAttribute(Type = typeof(MobileSponsor), ElementName = "MobileSponsor")]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileMeetingSessionSponsorsToMobileSponsor", "MobileSponsor")]
        public EntityCollection<MobileSponsor> Sponsors
        {
            // Collection of related MobileSponsor entities, written to XML as Sponsors with one
            // MobileSponsor child per item.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileSponsor>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSessionSponsorsToMobileSponsor", "MobileSponsor");
            }
            set
            {
                // As with the other collections, null leaves the existing end untouched, and a
                // non-null collection is attached with InitializeRelatedCollection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileSponsor>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSessionSponsorsToMobileSponsor", "MobileSponsor", value);
                }
            }
        }

        #endregion
    }

    #endregion
}

/*
 * Holds one calendar result row as an Entity Framework entity, keyed by InternalKey. The row
 * carries product and event identifiers, four nullable flags (Cancelled, AvailableForWaitlist,
 * MembersOnly, SoldOut), meeting dates, location, credit values and a limited-seats threshold, and
 * it links to a collection of related EventItem entities. CreateCalendarResultItem builds one by
 * pushing every argument through the public setters; Entity Framework or a serializer can also
 * fill the properties directly. Each setter compares the new value with its backing field and acts
 * only on a real difference: it raises the changing notification, stores the value through
 * StructuralObject.SetValidValue, then raises the changed notification. EventItems has no field of
 * its own; its collection lives in the relationship manager reached through
 * IEntityWithRelationships.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;

    /// <summary>
    /// The type CalendarResultItem
    /// </summary>
    [Serializable]
    [DataContract(IsReference = true)]
    [EdmEntityType(NamespaceName = "Milerel.DataServices.EF.Model.OBNORA.DataModel", Name = "CalendarResultItem")]
    public class CalendarResultItem : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new CalendarResultItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey</param>
        /// <param name="NavigationKey">Initial value of NavigationKey</param>
        /// <param name="ProductID">Initial value of ProductID</param>
        /// <param name="ProductCode">Initial value of ProductCode</param>
        /// <param name="ProductName">Initial value of ProductName</param>
        /// <param name="EventIconFileName">Initial value of EventIconFileName</param>
        /// <param name="Cancelled">Initial value of Cancelled</param>
        /// <param name="AvailableForWaitlist">Initial value of AvailableForWaitlist</param>
        /// <param name="MembersOnly">Initial value of MembersOnly</param>
        /// <param name="MeetingBeginDate">Initial value of MeetingBeginDate</param>
        /// <param name="MeetingEndDate">Initial value of MeetingEndDate</param>
        /// <param name="EventName">Initial value of EventName</param>
        /// <param name="Location">Initial value of Location</param>
        /// <param name="CeCredits">Initial value of CeCredits</param>
        /// <param name="CreditType">Initial value of CreditType</param>
        /// <param name="LimitedSeatsThreshHold">Initial value of LimitedSeatsThreshHold</param>
        /// <param name="SoldOut">Initial value of SoldOut</param>
        public static CalendarResultItem CreateCalendarResultItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 ProductID, global::System.String ProductCode, global::System.String ProductName, global::System.String EventIconFileName, global::System.Boolean Cancelled, global::System.Boolean AvailableForWaitlist, global::System.Boolean MembersOnly, global::System.DateTime MeetingBeginDate, global::System.DateTime MeetingEndDate, global::System.String EventName, global::System.String Location, global::System.Int16 CeCredits, global::System.String CreditType, global::System.Int16 LimitedSeatsThreshHold, global::System.Boolean SoldOut)
        {
            // Starts from a fresh instance whose backing fields are all null, so each non-null
            // argument below counts as a change and runs through its setter's notifications. The
            // Int32, Int16, Boolean and DateTime parameters widen to the nullable property types.
            // An instance built here therefore has a value in every such property: passing
            // ProductID 42 stores the int? 42, and only a later setter call can make it null.
            CalendarResultItem calendarResultItem = new CalendarResultItem();
            // If null is passed as InternalKey, the setter compares null with the null field,
            // finds them equal and skips SetValidValue. No exception is raised, and the key stays
            // null.
            calendarResultItem.InternalKey = InternalKey;
            calendarResultItem.NavigationKey = NavigationKey;
            calendarResultItem.ProductID = ProductID;
            calendarResultItem.ProductCode = ProductCode;
            calendarResultItem.ProductName = ProductName;
            calendarResultItem.EventIconFileName = EventIconFileName;
            calendarResultItem.Cancelled = Cancelled;
            calendarResultItem.AvailableForWaitlist = AvailableForWaitlist;
            calendarResultItem.MembersOnly = MembersOnly;
            // The two dates are stored independently. Nothing here checks that MeetingBeginDate
            // comes before MeetingEndDate, so an end earlier than the begin is kept as given.
            calendarResultItem.MeetingBeginDate = MeetingBeginDate;
            calendarResultItem.MeetingEndDate = MeetingEndDate;
            calendarResultItem.EventName = EventName;
            calendarResultItem.Location = Location;
            calendarResultItem.CeCredits = CeCredits;
            calendarResultItem.CreditType = CreditType;
            calendarResultItem.LimitedSeatsThreshHold = LimitedSeatsThreshHold;
            calendarResultItem.SoldOut = SoldOut;

            // The instance is returned without being attached to any context by this method.
            return calendarResultItem;
        }

        /// <summary>
        /// InternalKey
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
        [DataMember]
        public global::System.String InternalKey
        {
            get
            {
                return this._InternalKey;
            }
            set
            {
                // The string != operator compares contents, not references. Assigning a second
                // copy of the same key text therefore raises no notifications and leaves the field
                // untouched.
                if (this._InternalKey != value)
                {
                    // ReportPropertyChanging runs before the write and ReportPropertyChanged after
                    // it. Entity Framework change tracking relies on this order to see the old
                    // value first and then the new one.
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw on null. Setting a non-null key to
                    // null fails here, after ReportPropertyChanging has already run and before the
                    // field changes.
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key declared by EntityKeyProperty = true above; it is null
        /// until a setter assigns it.
        /// </summary>
        private global::System.String _InternalKey;

        /// <summary>
        /// NavigationKey
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public global::System.String NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                // Clearing NavigationKey from a non-null value to null counts as a change and
                // raises both notifications.
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    // Passing true lets SetValidValue accept null, so a null NavigationKey is
                    // stored without an exception.
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// ProductID
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public global::System.Int32? ProductID
        {
            get
            {
                return this._ProductID;
            }
            set
            {
                // The comparison on Int32? is lifted. Null against null is equal and skips the
                // update, while null against 5, or 5 against null, is a change.
                if (this._ProductID != value)
                {
                    this.ReportPropertyChanging("ProductID");
                    // The nullable overload of SetValidValue returns the value it is given, so any
                    // Int32 or null is stored without a range check.
                    this._ProductID = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ProductID");
                }
            }
        }
        private Nullable<global::System.Int32> _ProductID;

        /// <summary>
        /// ProductCode
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public global::System.String ProductCode
        {
            get
            {
                return this._ProductCode;
            }
            set
            {
                // The comparison is case-sensitive: replacing "ab" with "AB" is a change and
                // raises both notifications.
                if (this._ProductCode != value)
                {
                    this.ReportPropertyChanging("ProductCode");
                    this._ProductCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ProductCode");
                }
            }
        }
        private global::System.String _ProductCode;

        /// <summary>
        /// ProductName
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public global::System.String ProductName
        {
            get
            {
                return this._ProductName;
            }
            set
            {
                // ProductName follows the same nullable-string pattern as ProductCode: null is
                // stored, and an equal string is ignored.
                if (this._ProductName != value)
                {
                    this.ReportPropertyChanging("ProductName");
                    this._ProductName = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ProductName");
                }
            }
        }
        private global::System.String _ProductName;

        /// <summary>
        /// EventIconFileName
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public global::System.String EventIconFileName
        {
            get
            {
                return this._EventIconFileName;
            }
            set
            {
                if (this._EventIconFileName != value)
                {
                    this.ReportPropertyChanging("EventIconFileName");
                    // The file name is stored exactly as given; no path or file-existence check
                    // happens here.
                    this._EventIconFileName = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("EventIconFileName");
                }
            }
        }
        private global::System.String _EventIconFileName;

        /// <summary>
        /// Cancelled
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public global::System.Boolean? Cancelled
        {
            get
            {
                return this._Cancelled;
            }
            set
            {
                // A bool? has three states, so moving Cancelled from null to false is a change and
                // raises notifications even though neither value is true.
                if (this._Cancelled != value)
                {
                    this.ReportPropertyChanging("Cancelled");
                    this._Cancelled = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("Cancelled");
                }
            }
        }
        private Nullable<global::System.Boolean> _Cancelled;

        /// <summary>
        /// AvailableForWaitlist
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public global::System.Boolean? AvailableForWaitlist
        {
            get
            {
                return this._AvailableForWaitlist;
            }
            set
            {
                // AvailableForWaitlist is compared and stored on its own. No rule in this class
                // ties it to SoldOut or Cancelled.
                if (this._AvailableForWaitlist != value)
                {
                    this.ReportPropertyChanging("AvailableForWaitlist");
                    this._AvailableForWaitlist = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AvailableForWaitlist");
                }
            }
        }
        private Nullable<global::System.Boolean> _AvailableForWaitlist;

        /// <summary>
        /// MembersOnly
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public global::System.Boolean? MembersOnly
        {
            get
            {
                return this._MembersOnly;
            }
            set
            {
                // Setting MembersOnly to the value it already holds, including null when it is
                // null, raises nothing.
                if (this._MembersOnly != value)
                {
                    this.ReportPropertyChanging("MembersOnly");
                    this._MembersOnly = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("MembersOnly");
                }
            }
        }
        private Nullable<global::System.Boolean> _MembersOnly;

        /// <summary>
        /// MeetingBeginDate
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public global::System.DateTime? MeetingBeginDate
        {
            get
            {
                return this._MeetingBeginDate;
            }
            set
            {
                // DateTime comparison looks only at ticks. Two values for the same instant with
                // different DateTimeKind compare equal, so the second assignment is skipped and
                // the first value's Kind is kept.
                if (this._MeetingBeginDate != value)
                {
                    this.ReportPropertyChanging("MeetingBeginDate");
                    this._MeetingBeginDate = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("MeetingBeginDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _MeetingBeginDate;

        /// <summary>
        /// MeetingEndDate
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public global::System.DateTime? MeetingEndDate
        {
            get
            {
                return this._MeetingEndDate;
            }
            set
            {
                // MeetingEndDate uses the same tick-based comparison as MeetingBeginDate, and no
                // ordering between the two dates is enforced.
                if (this._MeetingEndDate != value)
                {
                    this.ReportPropertyChanging("MeetingEndDate");
                    this._MeetingEndDate = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("MeetingEndDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _MeetingEndDate;

        /// <summary>
        /// EventName
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public global::System.String EventName
        {
            get
            {
                return this._EventName;
            }
            set
            {
                // EventName accepts null and any text; only an unchanged value is skipped.
                if (this._EventName != value)
                {
                    this.ReportPropertyChanging("EventName");
                    this._EventName = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("EventName");
                }
            }
        }
        private global::System.String _EventName;

        /// <summary>
        /// Location
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public global::System.String Location
        {
            get
            {
                return this._Location;
            }
            set
            {
                // Location is stored as given, with no format or length check in this setter.
                if (this._Location != value)
                {
                    this.ReportPropertyChanging("Location");
                    this._Location = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Location");
                }
            }
        }
        private global::System.String _Location;

        /// <summary>
        /// CeCredits
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public global::System.Int16? CeCredits
        {
            get
            {
                return this._CeCredits;
            }
            set
            {
                // Int16? holds -32768 to 32767. Because the factory takes a short, a caller with a
                // larger credit count has to narrow it before it reaches this property.
                if (this._CeCredits != value)
                {
                    this.ReportPropertyChanging("CeCredits");
                    this._CeCredits = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("CeCredits");
                }
            }
        }
        private Nullable<global::System.Int16> _CeCredits;

        /// <summary>
        /// CreditType
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public global::System.String CreditType
        {
            get
            {
                return this._CreditType;
            }
            set
            {
                // CreditType is free text here; nothing checks it against CeCredits.
                if (this._CreditType != value)
                {
                    this.ReportPropertyChanging("CreditType");
                    this._CreditType = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CreditType");
                }
            }
        }
        private global::System.String _CreditType;

        /// <summary>
        /// LimitedSeatsThreshHold
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public global::System.Int16? LimitedSeatsThreshHold
        {
            get
            {
                return this._LimitedSeatsThreshHold;
            }
            set
            {
                // The threshold is stored as given. No code in this class compares it with a seat
                // count or derives SoldOut from it.
                if (this._LimitedSeatsThreshHold != value)
                {
                    this.ReportPropertyChanging("LimitedSeatsThreshHold");
                    this._LimitedSeatsThreshHold = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("LimitedSeatsThreshHold");
                }
            }
        }
        private Nullable<global::System.Int16> _LimitedSeatsThreshHold;

        /// <summary>
        /// SoldOut
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public global::System.Boolean? SoldOut
        {
            get
            {
                return this._SoldOut;
            }
            set
            {
                // SoldOut is independent of LimitedSeatsThreshHold and AvailableForWaitlist; each
                // flag changes only through its own setter.
                if (this._SoldOut != value)
                {
                    this.ReportPropertyChanging("SoldOut");
                    this._SoldOut = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SoldOut");
                }
            }
        }
        /// <summary>
        /// Backing field for SoldOut; null until it is assigned.
        /// </summary>
        private Nullable<global::System.Boolean> _SoldOut;

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArray("EventItems")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName = "EventItem", Type = typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.EventItem))]
        [global::System.Xml.Serialization.SoapIgnore]
        [DataMember]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CalendarResultItemEventItemsToEventItem", "EventItem")]
        public EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.EventItem> EventItems
        {
            // Each read asks the relationship manager for the collection on relationship
            // CalendarResultItemEventItemsToEventItem with target role EventItem. The manager
            // creates that collection on first use and returns the same one afterwards, so callers
            // change its contents rather than replace it.
            get
            {
                // The relationship name here is the attribute's namespace and relationship name
                // joined by a dot. Both the string and the attribute must keep matching the model
                // for the lookup to resolve.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.EventItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CalendarResultItemEventItemsToEventItem", "EventItem");
            }
            // The setter hands a whole collection to InitializeRelatedCollection instead of
            // copying items. This is the route by which a deserializer can supply a collection it
            // has built.
            set
            {
                // A null value is ignored, so assigning null to EventItems leaves the current
                // collection in place.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.EventItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CalendarResultItemEventItemsToEventItem", "EventItem", value);
                }
            }
        }

        #endregion
    }
}

/*
 * Represents one row of a meeting calendar result as an Entity Framework entity: a keyed record of
 * product, schedule, registration and flag values, linked to one parent GetMeetingCalendarOutput
 * and to collections of sponsor and CE credit items. Values arrive either through the static
 * factory, which sends every argument through the public setters, or through those setters
 * directly. Each setter compares, reports changing, stores through StructuralObject.SetValidValue,
 * then reports changed. Related objects are not kept in fields: each navigation property asks the
 * relationship manager for a reference or collection by relationship name and role, so those
 * strings must match the model exactly.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    using System;
    using System.ComponentModel;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;


    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMeetingCalendarOutputItem")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetMeetingCalendarOutputItem : Milerel.DataServices.Common.Interfaces.BusinessEntity {
        /// <summary>
        /// Create a new GetMeetingCalendarOutputItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="ProductID">Initial value of ProductID.</param>
        /// <param name="ProductCode">Initial value of ProductCode.</param>
        /// <param name="ParentProduct">Initial value of ParentProduct.</param>
        /// <param name="ProductTypeCode">Initial value of ProductTypeCode.</param>
        /// <param name="ProductName">Initial value of ProductName.</param>
        /// <param name="EventIconFileName">Initial value of EventIconFileName.</param>
        /// <param name="Cancelled">Initial value of Cancelled.</param>
        /// <param name="AvailableForWaitlist">Initial value of AvailableForWaitlist.</param>
        /// <param name="MembersOnly">Initial value of MembersOnly.</param>
        /// <param name="MeetingBeginDate">Initial value of MeetingBeginDate.</param>
        /// <param name="MeetingEndDate">Initial value of MeetingEndDate.</param>
        /// <param name="Location">Initial value of Location.</param>
        /// <param name="LimitedSeatsThreshold">Initial value of LimitedSeatsThreshold.</param>
        /// <param name="SoldOut">Initial value of SoldOut.</param>
        /// <param name="AddToCart">Initial value of AddToCart.</param>
        /// <param name="TimeZone">Initial value of TimeZone.</param>
        /// <param name="RegistrationOpenDate">Initial value of RegistrationOpenDate.</param>
        /// <param name="RegistrationCloseDate">Initial value of RegistrationCloseDate.</param>
        /// <param name="TimeZoneID">Initial value of TimeZoneID.</param>
        /// <param name="ProductURL">Initial value of ProductURL.</param>
        /// <param name="ProductImage">Initial value of ProductImage.</param>
        /// <param name="PageURLMask">Initial value of PageURLMask.</param>
        /// <param name="InviteOnly">Initial value of InviteOnly.</param>
        /// <param name="CourseCode">Initial value of CourseCode.</param>
        public static GetMeetingCalendarOutputItem CreateGetMeetingCalendarOutputItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductID, global::System.String ProductCode, global::System.String ParentProduct, global::System.String ProductTypeCode, global::System.String ProductName, global::System.String EventIconFileName, global::System.Boolean Cancelled, global::System.Boolean AvailableForWaitlist, global::System.Boolean MembersOnly, global::System.DateTime MeetingBeginDate, global::System.DateTime MeetingEndDate, global::System.String Location, global::System.Int16 LimitedSeatsThreshold, global::System.Boolean SoldOut, global::System.Boolean AddToCart, global::System.String TimeZone, global::System.DateTime RegistrationOpenDate, global::System.DateTime RegistrationCloseDate, global::System.String TimeZoneID, global::System.String ProductURL, global::System.String ProductImage, global::System.String PageURLMask, global::System.Boolean InviteOnly, global::System.String CourseCode) {
            // Builds a complete instance in one call, covering every scalar property but none of
            // the navigation properties. Each assignment goes through the public setter rather
            // than the field, so validation and change notifications follow the same rules as a
            // later edit. The Int64, Int16, DateTime and Boolean arguments cannot be null and
            // widen implicitly to the Nullable properties, so an object built here never has a
            // null ProductID, LimitedSeatsThreshold, AddToCart or date.
            GetMeetingCalendarOutputItem getMeetingCalendarOutputItem = new GetMeetingCalendarOutputItem();
            // The key goes in first, but the order of these assignments does not matter: no setter
            // reads another property, so each assignment stands on its own.
            getMeetingCalendarOutputItem.InternalKey = InternalKey;
            getMeetingCalendarOutputItem.NavigationKey = NavigationKey;
            // ProductID arrives as a plain Int64, for example 42, and becomes a Nullable<Int64>
            // with HasValue true and Value 42 before the setter compares it with the still-null
            // field.
            getMeetingCalendarOutputItem.ProductID = ProductID;
            getMeetingCalendarOutputItem.ProductCode = ProductCode;
            getMeetingCalendarOutputItem.ParentProduct = ParentProduct;
            getMeetingCalendarOutputItem.ProductTypeCode = ProductTypeCode;
            getMeetingCalendarOutputItem.ProductName = ProductName;
            getMeetingCalendarOutputItem.EventIconFileName = EventIconFileName;
            // Worked case: false equals the new field's default of false, so the setter's
            // inequality test fails and neither notification fires; true passes the test and
            // raises both.
            getMeetingCalendarOutputItem.Cancelled = Cancelled;
            getMeetingCalendarOutputItem.AvailableForWaitlist = AvailableForWaitlist;
            getMeetingCalendarOutputItem.MembersOnly = MembersOnly;
            getMeetingCalendarOutputItem.MeetingBeginDate = MeetingBeginDate;
            getMeetingCalendarOutputItem.MeetingEndDate = MeetingEndDate;
            getMeetingCalendarOutputItem.Location = Location;
            // A short argument such as 10 widens to Nullable<Int16> with value 10; because the
            // parameter is Int16, callers must already have a value within -32768 to 32767 before
            // calling.
            getMeetingCalendarOutputItem.LimitedSeatsThreshold = LimitedSeatsThreshold;
            getMeetingCalendarOutputItem.SoldOut = SoldOut;
            // AddToCart is the only nullable Boolean, but its parameter is non-nullable, so this
            // call always leaves it true or false, never null.
            getMeetingCalendarOutputItem.AddToCart = AddToCart;
            getMeetingCalendarOutputItem.TimeZone = TimeZone;
            getMeetingCalendarOutputItem.RegistrationOpenDate = RegistrationOpenDate;
            getMeetingCalendarOutputItem.RegistrationCloseDate = RegistrationCloseDate;
            getMeetingCalendarOutputItem.TimeZoneID = TimeZoneID;
            getMeetingCalendarOutputItem.ProductURL = ProductURL;
            getMeetingCalendarOutputItem.ProductImage = ProductImage;
            getMeetingCalendarOutputItem.PageURLMask = PageURLMask;
            getMeetingCalendarOutputItem.InviteOnly = InviteOnly;
            getMeetingCalendarOutputItem.CourseCode = CourseCode;
            // The three navigation properties are left untouched, so a new item starts with no
            // parent and with empty sponsor and CE credit collections until the caller relates
            // them.
            return getMeetingCalendarOutputItem;
        }

        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey {
            // Getter for the entity key, the only property marked EntityKeyProperty=true; it
            // returns the field with no lookup or conversion.
            get {
                return _InternalKey;
            }
            set {
                // String inequality compares contents, so assigning an equal string from a
                // different instance returns at once; only a real change goes on to notify and
                // store.
                if (_InternalKey != value) {
                    // Changing is reported before the field is overwritten and changed is reported
                    // after it, so listeners and change tracking see the old value first and the
                    // new one second; dropping or swapping either call would leave tracking out of
                    // step with the field.
                    ReportPropertyChanging("InternalKey");
                    // The false argument marks the value as non-nullable, so
                    // StructuralObject.SetValidValue throws a ConstraintException for null; the
                    // field then keeps its old value even though the changing notification has
                    // already gone out.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the key; it stays null until the factory or the setter stores a value.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
                    ReportPropertyChanging("NavigationKey");
                    // Passing true allows null, so SetValidValue hands the string back unchanged
                    // and a null assignment clears the value instead of throwing.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// Nullable both in its CLR type and in the model, matching IsNullable=true on the
        /// property.
        /// </summary>
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ProductID {
            // Returns null when no product number has been set; callers must check HasValue before
            // reading Value, which otherwise throws InvalidOperationException.
            get {
                return _ProductID;
            }
            set {
                // Nullable comparison treats null and null as equal and treats null and any number
                // as unequal: setting 7 over null notifies, while setting null over null or 7 over
                // 7 does nothing.
                if (_ProductID != value) {
                    ReportPropertyChanging("ProductID");
                    // The Nullable overload of SetValidValue takes no nullability flag, so null
                    // passes straight into the field.
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                }
            }
        }
        private Nullable<global::System.Int64> _ProductID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductCode {
            get {
                return _ProductCode;
            }
            set {
                if (_ProductCode != value) {
                    ReportPropertyChanging("ProductCode");
                    _ProductCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductCode");
                }
            }
        }
        private global::System.String _ProductCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ParentProduct {
            get {
                // Returns the stored text as it is; this type does not resolve it to another
                // entity or check that such a product exists.
                return _ParentProduct;
            }
            set {
                if (_ParentProduct != value) {
                    ReportPropertyChanging("ParentProduct");
                    _ParentProduct = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParentProduct");
                }
            }
        }
        private global::System.String _ParentProduct;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductTypeCode {
            get {
                return _ProductTypeCode;
            }
            set {
                if (_ProductTypeCode != value) {
                    // The name passed to both notifications must equal the property name exactly;
                    // a mismatch would report the change against a different or unknown member.
                    ReportPropertyChanging("ProductTypeCode");
                    _ProductTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductTypeCode");
                }
            }
        }
        private global::System.String _ProductTypeCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductName {
            get {
                return _ProductName;
            }
            set {
                if (_ProductName != value) {
                    ReportPropertyChanging("ProductName");
                    _ProductName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductName");
                }
            }
        }
        private global::System.String _ProductName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EventIconFileName {
            get {
                return _EventIconFileName;
            }
            set {
                // Like every string setter here, this one treats an empty string as a value
                // distinct from null, so assigning an empty name over null counts as a change and
                // notifies.
                if (_EventIconFileName != value) {
                    ReportPropertyChanging("EventIconFileName");
                    _EventIconFileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EventIconFileName");
                }
            }
        }
        private global::System.String _EventIconFileName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Boolean Cancelled {
            get {
                return _Cancelled;
            }
            set {
                if (_Cancelled != value) {
                    ReportPropertyChanging("Cancelled");
                    // The Boolean overload of SetValidValue has no nullability check, which fits a
                    // type that cannot hold null and the IsNullable=false attribute.
                    _Cancelled = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Cancelled");
                }
            }
        }
        private global::System.Boolean _Cancelled;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Boolean AvailableForWaitlist {
            get {
                return _AvailableForWaitlist;
            }
            set {
                if (_AvailableForWaitlist != value) {
                    ReportPropertyChanging("AvailableForWaitlist");
                    _AvailableForWaitlist = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableForWaitlist");
                }
            }
        }
        private global::System.Boolean _AvailableForWaitlist;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Boolean MembersOnly {
            get {
                return _MembersOnly;
            }
            set {
                if (_MembersOnly != value) {
                    ReportPropertyChanging("MembersOnly");
                    _MembersOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembersOnly");
                }
            }
        }
        private global::System.Boolean _MembersOnly;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> MeetingBeginDate {
            get {
                return _MeetingBeginDate;
            }
            set {
                // Dates are stored as given: no setter compares the begin date with the end date
                // or converts it by TimeZone or TimeZoneID, so an end date earlier than the begin
                // date is accepted.
                if (_MeetingBeginDate != value) {
                    ReportPropertyChanging("MeetingBeginDate");
                    _MeetingBeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingBeginDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _MeetingBeginDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> MeetingEndDate {
            get {
                return _MeetingEndDate;
            }
            set {
                // DateTime equality compares ticks only, not Kind, so a UTC value with the same
                // ticks as the stored local value counts as unchanged and is not stored.
                if (_MeetingEndDate != value) {
                    ReportPropertyChanging("MeetingEndDate");
                    _MeetingEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingEndDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _MeetingEndDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Location {
            get {
                return _Location;
            }
            set {
                // Free text; the setter neither trims nor checks it, so empty or whitespace-only
                // values are stored as given.
                if (_Location != value) {
                    ReportPropertyChanging("Location");
                    _Location = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Location");
                }
            }
        }
        private global::System.String _Location;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int16> LimitedSeatsThreshold {
            get {
                return _LimitedSeatsThreshold;
            }
            set {
                // Nullable<Int16> compares by value, so replacing 10 with 10 does nothing, while
                // replacing 10 with null notifies and stores null.
                if (_LimitedSeatsThreshold != value) {
                    ReportPropertyChanging("LimitedSeatsThreshold");
                    _LimitedSeatsThreshold = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LimitedSeatsThreshold");
                }
            }
        }
        private Nullable<global::System.Int16> _LimitedSeatsThreshold;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Boolean SoldOut {
            get {
                return _SoldOut;
            }
            set {
                // The Boolean flags are independent because no setter reads another, so
                // combinations such as SoldOut with AvailableForWaitlist, or Cancelled with
                // AddToCart, are all stored exactly as given.
                if (_SoldOut != value) {
                    ReportPropertyChanging("SoldOut");
                    _SoldOut = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SoldOut");
                }
            }
        }
        private global::System.Boolean _SoldOut;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AddToCart {
            get {
                return _AddToCart;
            }
            set {
                // Unlike the other flags, AddToCart has three states: null, false and true.
                // Assigning false over null counts as a change and notifies.
                if (_AddToCart != value) {
                    ReportPropertyChanging("AddToCart");
                    _AddToCart = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddToCart");
                }
            }
        }
        private Nullable<global::System.Boolean> _AddToCart;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String TimeZone {
            get {
                return _TimeZone;
            }
            set {
                if (_TimeZone != value) {
                    ReportPropertyChanging("TimeZone");
                    _TimeZone = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TimeZone");
                }
            }
        }
        private global::System.String _TimeZone;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> RegistrationOpenDate {
            get {
                return _RegistrationOpenDate;
            }
            set {
                if (_RegistrationOpenDate != value) {
                    ReportPropertyChanging("RegistrationOpenDate");
                    _RegistrationOpenDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RegistrationOpenDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _RegistrationOpenDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> RegistrationCloseDate {
            get {
                return _RegistrationCloseDate;
            }
            set {
                // The closing date is not compared with RegistrationOpenDate or with the meeting
                // dates, so any order of these dates is accepted.
                if (_RegistrationCloseDate != value) {
                    ReportPropertyChanging("RegistrationCloseDate");
                    _RegistrationCloseDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RegistrationCloseDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _RegistrationCloseDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String TimeZoneID {
            get {
                return _TimeZoneID;
            }
            set {
                // TimeZoneID and TimeZone are separate fields; setting one never updates or checks
                // the other.
                if (_TimeZoneID != value) {
                    ReportPropertyChanging("TimeZoneID");
                    _TimeZoneID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TimeZoneID");
                }
            }
        }
        private global::System.String _TimeZoneID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductURL {
            get {
                return _ProductURL;
            }
            set {
                if (_ProductURL != value) {
                    ReportPropertyChanging("ProductURL");
                    _ProductURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductURL");
                }
            }
        }
        private global::System.String _ProductURL;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductImage {
            get {
                return _ProductImage;
            }
            set {
                if (_ProductImage != value) {
                    ReportPropertyChanging("ProductImage");
                    _ProductImage = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductImage");
                }
            }
        }
        private global::System.String _ProductImage;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PageURLMask {
            get {
                return _PageURLMask;
            }
            set {
                // The mask is stored as plain text; nothing in this type expands it, combines it
                // with ProductURL or checks that it forms a valid address.
                if (_PageURLMask != value) {
                    ReportPropertyChanging("PageURLMask");
                    _PageURLMask = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PageURLMask");
                }
            }
        }
        private global::System.String _PageURLMask;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Boolean InviteOnly {
            get {
                return _InviteOnly;
            }
            set {
                if (_InviteOnly != value) {
                    ReportPropertyChanging("InviteOnly");
                    _InviteOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("InviteOnly");
                }
            }
        }
        private global::System.Boolean _InviteOnly;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CourseCode {
            get {
                return _CourseCode;
            }
            set {
                // CourseCode is the last scalar property and the last factory argument. A new
                // scalar property needs a field, a property whose notification names match it, and
                // a factory parameter if callers should set it at creation.
                if (_CourseCode != value) {
                    ReportPropertyChanging("CourseCode");
                    _CourseCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CourseCode");
                }
            }
        }
        private global::System.String _CourseCode;

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [BrowsableAttribute(false)]
        public EntityReference<GetMeetingCalendarOutput> CalendarItemsReference {
            // Returns the EntityReference object itself rather than the parent entity, so callers
            // can test IsLoaded or call Load. The relationship name here is namespace-qualified,
            // while the attribute on CalendarItems gives the namespace and name separately; both,
            // together with the role name, must denote the same model relationship.
            get {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarOutputCalendarItemsToGetMeetingCalendarOutputItem", "GetMeetingCalendarOutput");
            }
            set {
                // A null assignment is ignored and the current reference stays; only a non-null
                // reference reaches InitializeRelatedReference, which connects it to this entity.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingCalendarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarOutputCalendarItemsToGetMeetingCalendarOutputItem", "GetMeetingCalendarOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingCalendarOutputCalendarItemsToGetMeetingCalendarOutputItem", "GetMeetingCalendarOutput")]
        public GetMeetingCalendarOutput CalendarItems {
            // Reads the same reference as CalendarItemsReference and returns its Value, which is a
            // single GetMeetingCalendarOutput, or null when none is related or loaded. XmlIgnore
            // and SoapIgnore keep it out of XML and SOAP output, while DataMember keeps it in data
            // contract output, where IsReference=true on the class writes shared objects once and
            // refers back to them.
            get {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarOutputCalendarItemsToGetMeetingCalendarOutputItem", "GetMeetingCalendarOutput").Value;
            }
            // Setting Value relates this item to the given parent and replaces any previous one;
            // unlike the reference setter, this setter passes null through, which removes the
            // link.
            set {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingCalendarOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarOutputCalendarItemsToGetMeetingCalendarOutputItem", "GetMeetingCalendarOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayAttribute("MeetingSponsorItems")]
        [XmlArrayItemAttribute(ElementName="GetMeetingCalendarOutputSponsorItem", Type=typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarOutputSponsorItem))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingCalendarOutputItemMeetingSponsorItemsToGetMeetingCalendarOutputSpons" +
            "orItem", "GetMeetingCalendarOutputSponsorItem")]
        public EntityCollection<GetMeetingCalendarOutputSponsorItem> MeetingSponsorItems {
            // Returns the live collection of related sponsor items, so adding or removing through
            // it changes the relationship itself. The attribute splits the relationship name
            // across two literals, which C# joins into one constant at compile time, equal to the
            // one-piece name used here. XmlArray and XmlArrayItem name the wrapper element
            // MeetingSponsorItems and each child element GetMeetingCalendarOutputSponsorItem.
            get {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMeetingCalendarOutputSponsorItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarOutputItemMeetingSponsorItemsToGetMeetingCalendarOutputSponsorItem", "GetMeetingCalendarOutputSponsorItem");
            }
            set {
                // A null collection is ignored; a non-null one goes to
                // InitializeRelatedCollection, which connects it to this entity.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMeetingCalendarOutputSponsorItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarOutputItemMeetingSponsorItemsToGetMeetingCalendarOutputSponsorItem", "GetMeetingCalendarOutputSponsorItem", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayAttribute("MeetingCeCreditItems")]
        [XmlArrayItemAttribute(ElementName="GetMeetingCalendarOutputCeCreditItem", Type=typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarOutputCeCreditItem))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingCalendarOutputItemMeetingCeCreditItemsToGetMeetingCalendarOutputCeC" +
            "reditItem", "GetMeetingCalendarOutputCeCreditItem")]
        public EntityCollection<GetMeetingCalendarOutputCeCreditItem> MeetingCeCreditItems {
            // Follows the same pattern as MeetingSponsorItems, here for CE credit items, except
            // that the getter's own relationship name is also split across two literals. The
            // joined constant must stay identical to the name in the attribute and in the model.
            get {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMeetingCalendarOutputCeCreditItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarOutputItemMeetingCeCreditItemsToGetMeetingCalendarOutputCeCr" +
                        "editItem", "GetMeetingCalendarOutputCeCreditItem");
            }
            set {
                // As with the sponsor collection, null is ignored, so assigning null cannot detach
                // the existing CE credit items.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMeetingCalendarOutputCeCreditItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarOutputItemMeetingCeCreditItemsToGetMeetingCalendarOutputCeCr" +
                            "editItem", "GetMeetingCalendarOutputCeCreditItem", value);
                }
            }
        }

        #endregion

    }

    #endregion

    
}

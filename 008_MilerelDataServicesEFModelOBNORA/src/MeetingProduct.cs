#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    #region MeetingProduct

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MeetingProduct")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class MeetingProduct : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MeetingProduct object.
        /// </summary>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="AllowCapacityOverride">Initial value of the AllowCapacityOverride property.</param>
        /// <param name="AllowSessionConflictFlag">Initial value of the AllowSessionConflictFlag property.</param>
        /// <param name="AttendanceDefaultFlag">Initial value of the AttendanceDefaultFlag property.</param>
        /// <param name="AttendanceDefaultFlagChanged">Initial value of the AttendanceDefaultFlagChanged property.</param>
        /// <param name="AvailableForDailyRatesFlag">Initial value of the AvailableForDailyRatesFlag property.</param>
        /// <param name="AvailableRegistrations">Initial value of the AvailableRegistrations property.</param>
        /// <param name="AvailableWaitlistRegistrations">Initial value of the AvailableWaitlistRegistrations property.</param>
        /// <param name="Capacity">Initial value of the Capacity property.</param>
        /// <param name="CreateSessionDetailPage">Initial value of the CreateSessionDetailPage property.</param>
        /// <param name="DailyFlag">Initial value of the DailyFlag property.</param>
        /// <param name="DefaultRegistrantTypeSource">Initial value of the DefaultRegistrantTypeSource property.</param>
        /// <param name="DisplayEmergencyContact">Initial value of the DisplayEmergencyContact property.</param>
        /// <param name="DisplaySpecialNeedsControl">Initial value of the DisplaySpecialNeedsControl property.</param>
        /// <param name="EnableHotelReservationFlag">Initial value of the EnableHotelReservationFlag property.</param>
        /// <param name="EnablePrimaryRoomAndConfigration">Initial value of the EnablePrimaryRoomAndConfigration property.</param>
        /// <param name="EndDate">Initial value of the EndDate property.</param>
        /// <param name="EnforceInventoryFlag">Initial value of the EnforceInventoryFlag property.</param>
        /// <param name="EnforceMasterBlockFlag">Initial value of the EnforceMasterBlockFlag property.</param>
        /// <param name="EventFormatCodeString">Initial value of the EventFormatCodeString property.</param>
        /// <param name="FacilityLabelName">Initial value of the FacilityLabelName property.</param>
        /// <param name="FacilityLastName">Initial value of the FacilityLastName property.</param>
        /// <param name="FacilityMasterCustomer">Initial value of the FacilityMasterCustomer property.</param>
        /// <param name="FacilitySubCustomer">Initial value of the FacilitySubCustomer property.</param>
        /// <param name="HotelReservationEventID">Initial value of the HotelReservationEventID property.</param>
        /// <param name="IncludeInProgramFlag">Initial value of the IncludeInProgramFlag property.</param>
        /// <param name="LastRefundDate">Initial value of the LastRefundDate property.</param>
        /// <param name="LastRegistrationDate">Initial value of the LastRegistrationDate property.</param>
        /// <param name="LimitedSeatsThreshold">Initial value of the LimitedSeatsThreshold property.</param>
        /// <param name="Location">Initial value of the Location property.</param>
        /// <param name="MaxTickets">Initial value of the MaxTickets property.</param>
        /// <param name="MinRequiredRegistrations">Initial value of the MinRequiredRegistrations property.</param>
        /// <param name="MultiDayFlag">Initial value of the MultiDayFlag property.</param>
        /// <param name="MultiDayId">Initial value of the MultiDayId property.</param>
        /// <param name="ParentProductID">Initial value of the ParentProductID property.</param>
        /// <param name="RegistrantTypeSource">Initial value of the RegistrantTypeSource property.</param>
        /// <param name="Registrations">Initial value of the Registrations property.</param>
        /// <param name="RepeatedEventId">Initial value of the RepeatedEventId property.</param>
        /// <param name="SessionTrackCodeString">Initial value of the SessionTrackCodeString property.</param>
        /// <param name="StartDate">Initial value of the StartDate property.</param>
        /// <param name="TimeZoneCodeString">Initial value of the TimeZoneCodeString property.</param>
        /// <param name="TwitterHashtag">Initial value of the TwitterHashtag property.</param>
        /// <param name="WaitListCapacity">Initial value of the WaitListCapacity property.</param>
        /// <param name="WaitListRegistrations">Initial value of the WaitListRegistrations property.</param>
        public static MeetingProduct CreateMeetingProduct(global::System.Int64 ProductId, global::System.Boolean AllowCapacityOverride, global::System.Boolean AllowSessionConflictFlag, global::System.Boolean AttendanceDefaultFlag, global::System.Boolean AttendanceDefaultFlagChanged, global::System.Boolean AvailableForDailyRatesFlag, global::System.Int32 AvailableRegistrations, global::System.Int32 AvailableWaitlistRegistrations, global::System.Int32 Capacity, global::System.Boolean CreateSessionDetailPage, global::System.Boolean DailyFlag, global::System.String DefaultRegistrantTypeSource, global::System.Boolean DisplayEmergencyContact, global::System.Boolean DisplaySpecialNeedsControl, global::System.Boolean EnableHotelReservationFlag, global::System.Boolean EnablePrimaryRoomAndConfigration, global::System.DateTime EndDate, global::System.Boolean EnforceInventoryFlag, global::System.Boolean EnforceMasterBlockFlag, global::System.String EventFormatCodeString, global::System.String FacilityLabelName, global::System.String FacilityLastName, global::System.String FacilityMasterCustomer, global::System.Int32 FacilitySubCustomer, global::System.String HotelReservationEventID, global::System.Boolean IncludeInProgramFlag, global::System.DateTime LastRefundDate, global::System.DateTime LastRegistrationDate, global::System.Int32 LimitedSeatsThreshold, global::System.String Location, global::System.Int32 MaxTickets, global::System.Int32 MinRequiredRegistrations, global::System.Boolean MultiDayFlag, global::System.String MultiDayId, global::System.Int64 ParentProductID, global::System.String RegistrantTypeSource, global::System.Int32 Registrations, global::System.String RepeatedEventId, global::System.String SessionTrackCodeString, global::System.DateTime StartDate, global::System.String TimeZoneCodeString, global::System.String TwitterHashtag, global::System.Int32 WaitListCapacity, global::System.Int32 WaitListRegistrations)
        {
            // A new instance starts with ProductId at 0 and every other property at null, and that
            // starting state decides which of the assignments below count as changes and fire
            // hooks and reports.
            MeetingProduct meetingProduct = new MeetingProduct();
            // Assigns through the setter, not the field: a ProductId of 0 equals the starting
            // value and fires nothing, while 42 runs the full changing and changed sequence.
            meetingProduct.ProductId = ProductId;
            // Each Boolean argument converts implicitly to Nullable<Boolean>, so an object built
            // here never holds null in a flag; both true and false differ from the starting null
            // and are reported.
            meetingProduct.AllowCapacityOverride = AllowCapacityOverride;
            meetingProduct.AllowSessionConflictFlag = AllowSessionConflictFlag;
            meetingProduct.AttendanceDefaultFlag = AttendanceDefaultFlag;
            meetingProduct.AttendanceDefaultFlagChanged = AttendanceDefaultFlagChanged;
            meetingProduct.AvailableForDailyRatesFlag = AvailableForDailyRatesFlag;
            // Int32 arguments likewise arrive non-null; passing 0 still differs from the starting
            // null, so a count of 0 is stored and reported rather than skipped.
            meetingProduct.AvailableRegistrations = AvailableRegistrations;
            meetingProduct.AvailableWaitlistRegistrations = AvailableWaitlistRegistrations;
            // Capacity is taken as given; the factory does not derive AvailableRegistrations from
            // it or from Registrations, and no argument is range-checked.
            meetingProduct.Capacity = Capacity;
            meetingProduct.CreateSessionDetailPage = CreateSessionDetailPage;
            meetingProduct.DailyFlag = DailyFlag;
            // String arguments keep null as null; a null here equals the starting field and is
            // skipped silently, while any non-null string is stored and reported.
            meetingProduct.DefaultRegistrantTypeSource = DefaultRegistrantTypeSource;
            meetingProduct.DisplayEmergencyContact = DisplayEmergencyContact;
            meetingProduct.DisplaySpecialNeedsControl = DisplaySpecialNeedsControl;
            meetingProduct.EnableHotelReservationFlag = EnableHotelReservationFlag;
            meetingProduct.EnablePrimaryRoomAndConfigration = EnablePrimaryRoomAndConfigration;
            // DateTime arguments are never null, so EndDate, LastRefundDate, LastRegistrationDate
            // and StartDate always end up set; nothing checks that EndDate falls after StartDate.
            meetingProduct.EndDate = EndDate;
            meetingProduct.EnforceInventoryFlag = EnforceInventoryFlag;
            meetingProduct.EnforceMasterBlockFlag = EnforceMasterBlockFlag;
            meetingProduct.EventFormatCodeString = EventFormatCodeString;
            meetingProduct.FacilityLabelName = FacilityLabelName;
            meetingProduct.FacilityLastName = FacilityLastName;
            meetingProduct.FacilityMasterCustomer = FacilityMasterCustomer;
            // FacilitySubCustomer is an Int32 while FacilityMasterCustomer is a string; the two
            // are stored side by side and never combined or checked against each other.
            meetingProduct.FacilitySubCustomer = FacilitySubCustomer;
            meetingProduct.HotelReservationEventID = HotelReservationEventID;
            meetingProduct.IncludeInProgramFlag = IncludeInProgramFlag;
            meetingProduct.LastRefundDate = LastRefundDate;
            meetingProduct.LastRegistrationDate = LastRegistrationDate;
            meetingProduct.LimitedSeatsThreshold = LimitedSeatsThreshold;
            meetingProduct.Location = Location;
            meetingProduct.MaxTickets = MaxTickets;
            meetingProduct.MinRequiredRegistrations = MinRequiredRegistrations;
            meetingProduct.MultiDayFlag = MultiDayFlag;
            meetingProduct.MultiDayId = MultiDayId;
            // ParentProductID arrives as Int64 and is stored as Nullable<Int64>, so a 0 here is a
            // real non-null value, not an absent parent.
            meetingProduct.ParentProductID = ParentProductID;
            meetingProduct.RegistrantTypeSource = RegistrantTypeSource;
            // Registrations is stored independently of Capacity and AvailableRegistrations; for
            // example Capacity 50 with Registrations 60 is accepted unchanged.
            meetingProduct.Registrations = Registrations;
            meetingProduct.RepeatedEventId = RepeatedEventId;
            meetingProduct.SessionTrackCodeString = SessionTrackCodeString;
            meetingProduct.StartDate = StartDate;
            meetingProduct.TimeZoneCodeString = TimeZoneCodeString;
            meetingProduct.TwitterHashtag = TwitterHashtag;
            meetingProduct.WaitListCapacity = WaitListCapacity;
            // Assignments run in parameter order, so an OnXChanged hook for an earlier property
            // sees later properties still at their starting values.
            meetingProduct.WaitListRegistrations = WaitListRegistrations;
            // Nothing here adds the instance to a context or sets a state; the caller must attach
            // or add it before it is tracked.
            return meetingProduct;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.Int64 ProductId
        {
            // Returns the key field directly; a new instance reads 0 until a key is assigned.
            get
            {
                return _ProductId;
            }
            set
            {
                // Plain Int64 comparison; writing the same key again is a no-op that raises no
                // hooks and no reports.
                if (_ProductId != value)
                {
                    // Runs before any report, so the hook sees the old _ProductId and the incoming
                    // value side by side; if it throws, the field stays unchanged and nothing is
                    // reported.
                    OnProductIdChanging(value);
                    // Must come before the write so listeners can capture the old value; the name
                    // string has to match the property name exactly so the later changed report
                    // pairs with it.
                    ReportPropertyChanging("ProductId");
                    // For a non-nullable Int64, SetValidValue returns its argument unchanged; the
                    // call keeps the same store path as every other property.
                    _ProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    // Reported only after the field holds the new value, so handlers reading
                    // ProductId see the new key.
                    ReportPropertyChanged("ProductId");
                    // Runs after both reports; if it throws, the new key is already stored and
                    // already reported.
                    OnProductIdChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key, marked EntityKeyProperty=true and IsNullable=false; it
        /// is the only property in the class that cannot hold null.
        /// </summary>
        private global::System.Int64 _ProductId;
        /// <summary>
        /// Partial method: if no other part of this partial class implements it, the language drops
        /// the call and the evaluation of its argument, so it costs nothing.
        /// </summary>
        partial void OnProductIdChanging(global::System.Int64 value);
        partial void OnProductIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> AllowCapacityOverride
        {
            // Returns the field directly with no default substitution, so an unset flag reads as
            // null rather than false.
            get
            {
                return _AllowCapacityOverride;
            }
            set
            {
                // Lifted comparison on Nullable<Boolean>: null to null is equal and skipped, but
                // null to false counts as a change, so setting false on an unset flag still fires
                // both reports.
                if (_AllowCapacityOverride != value)
                {
                    // A hook implementation can inspect or reject the incoming value here, since
                    // the old value is still in the field.
                    OnAllowCapacityOverrideChanging(value);
                    ReportPropertyChanging("AllowCapacityOverride");
                    // For a nullable value type SetValidValue passes the value through, null
                    // included, which matches IsNullable=true on the attribute above.
                    _AllowCapacityOverride = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowCapacityOverride");
                    OnAllowCapacityOverrideChanged();
                }
            }
        }
        /// <summary>
        /// Starts null on an instance made with new; only the factory guarantees a non-null value.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _AllowCapacityOverride;
        partial void OnAllowCapacityOverrideChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnAllowCapacityOverrideChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> AllowSessionConflictFlag
        {
            get
            {
                return _AllowSessionConflictFlag;
            }
            set
            {
                // Same lifted test: a flag going from true to null is a change and is reported,
                // just as null to true is.
                if (_AllowSessionConflictFlag != value)
                {
                    OnAllowSessionConflictFlagChanging(value);
                    ReportPropertyChanging("AllowSessionConflictFlag");
                    // The write sits between the two reports; moving it outside them would leave
                    // listeners holding a stale old or new value.
                    _AllowSessionConflictFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowSessionConflictFlag");
                    OnAllowSessionConflictFlagChanged();
                }
            }
        }
        /// <summary>
        /// Null here is distinct from false and stays distinct through data-contract serialization,
        /// since the nullable property is the data member.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _AllowSessionConflictFlag;
        partial void OnAllowSessionConflictFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnAllowSessionConflictFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> AttendanceDefaultFlag
        {
            get
            {
                return _AttendanceDefaultFlag;
            }
            set
            {
                // Changing this flag does not touch AttendanceDefaultFlagChanged; the two are
                // stored independently and nothing here sets one from the other.
                if (_AttendanceDefaultFlag != value)
                {
                    OnAttendanceDefaultFlagChanging(value);
                    ReportPropertyChanging("AttendanceDefaultFlag");
                    _AttendanceDefaultFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AttendanceDefaultFlag");
                    // This hook belongs to AttendanceDefaultFlag, not to the property
                    // AttendanceDefaultFlagChanged, whose own hooks end in ChangedChanging and
                    // ChangedChanged.
                    OnAttendanceDefaultFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _AttendanceDefaultFlag;
        partial void OnAttendanceDefaultFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnAttendanceDefaultFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> AttendanceDefaultFlagChanged
        {
            get
            {
                return _AttendanceDefaultFlagChanged;
            }
            set
            {
                // Lifted Nullable<Boolean> test as for the other flags; writing true over true is
                // skipped.
                if (_AttendanceDefaultFlagChanged != value)
                {
                    OnAttendanceDefaultFlagChangedChanging(value);
                    // The reported name includes the Changed suffix because it is the property
                    // name, not an event name; it must stay spelled exactly as the property.
                    ReportPropertyChanging("AttendanceDefaultFlagChanged");
                    _AttendanceDefaultFlagChanged = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AttendanceDefaultFlagChanged");
                    OnAttendanceDefaultFlagChangedChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _AttendanceDefaultFlagChanged;
        /// <summary>
        /// The doubled suffix comes from appending Changing to the property name
        /// AttendanceDefaultFlagChanged; a hook implementation must use this exact name to be
        /// bound.
        /// </summary>
        partial void OnAttendanceDefaultFlagChangedChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnAttendanceDefaultFlagChangedChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> AvailableForDailyRatesFlag
        {
            get
            {
                return _AvailableForDailyRatesFlag;
            }
            set
            {
                // Lifted comparison; false to false is skipped, false to null is reported.
                if (_AvailableForDailyRatesFlag != value)
                {
                    OnAvailableForDailyRatesFlagChanging(value);
                    ReportPropertyChanging("AvailableForDailyRatesFlag");
                    _AvailableForDailyRatesFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableForDailyRatesFlag");
                    OnAvailableForDailyRatesFlagChanged();
                }
            }
        }
        /// <summary>
        /// Starts null; read as null until a setter or the factory assigns it.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _AvailableForDailyRatesFlag;
        partial void OnAvailableForDailyRatesFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnAvailableForDailyRatesFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> AvailableRegistrations
        {
            // Returns the stored count as is; it is never computed from Capacity and Registrations
            // on read.
            get
            {
                return _AvailableRegistrations;
            }
            set
            {
                // Nullable<Int32> comparison: 5 to 5 is skipped, null to 0 is reported, 0 to null
                // is reported.
                if (_AvailableRegistrations != value)
                {
                    OnAvailableRegistrationsChanging(value);
                    ReportPropertyChanging("AvailableRegistrations");
                    // SetValidValue passes the integer through unchanged, so negative counts are
                    // stored without complaint.
                    _AvailableRegistrations = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableRegistrations");
                    OnAvailableRegistrationsChanged();
                }
            }
        }
        /// <summary>
        /// Holds whatever was last assigned; nothing keeps it in step with Capacity or
        /// Registrations when those change.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _AvailableRegistrations;
        partial void OnAvailableRegistrationsChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnAvailableRegistrationsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> AvailableWaitlistRegistrations
        {
            get
            {
                return _AvailableWaitlistRegistrations;
            }
            set
            {
                // Same nullable integer test; writing 3 over 3 raises nothing, writing 3 over null
                // raises both reports.
                if (_AvailableWaitlistRegistrations != value)
                {
                    OnAvailableWaitlistRegistrationsChanging(value);
                    ReportPropertyChanging("AvailableWaitlistRegistrations");
                    // No bound is applied, so this count is not limited by WaitListCapacity here.
                    _AvailableWaitlistRegistrations = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableWaitlistRegistrations");
                    OnAvailableWaitlistRegistrationsChanged();
                }
            }
        }
        /// <summary>
        /// Starts null and is independent of WaitListCapacity and WaitListRegistrations.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _AvailableWaitlistRegistrations;
        partial void OnAvailableWaitlistRegistrationsChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnAvailableWaitlistRegistrationsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> Capacity
        {
            // Returns the raw capacity; an unset value reads as null, not 0.
            get
            {
                return _Capacity;
            }
            set
            {
                // Worked case: stored 100, assigned 100, skipped; stored 100, assigned 120, the
                // changing hook sees 120 while the field still holds 100, then the field becomes
                // 120.
                if (_Capacity != value)
                {
                    OnCapacityChanging(value);
                    ReportPropertyChanging("Capacity");
                    // No upper or lower limit is enforced; a capacity of -1 or 0 is stored as
                    // given.
                    _Capacity = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Capacity");
                    OnCapacityChanged();
                }
            }
        }
        /// <summary>
        /// Not linked to AllowCapacityOverride; that flag does not change how this value is stored.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _Capacity;
        partial void OnCapacityChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnCapacityChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> CreateSessionDetailPage
        {
            get
            {
                return _CreateSessionDetailPage;
            }
            set
            {
                // Lifted Boolean test; null and false are treated as different values.
                if (_CreateSessionDetailPage != value)
                {
                    OnCreateSessionDetailPageChanging(value);
                    ReportPropertyChanging("CreateSessionDetailPage");
                    _CreateSessionDetailPage = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CreateSessionDetailPage");
                    OnCreateSessionDetailPageChanged();
                }
            }
        }
        /// <summary>
        /// Starts null on an instance made with new.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _CreateSessionDetailPage;
        partial void OnCreateSessionDetailPageChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnCreateSessionDetailPageChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> DailyFlag
        {
            get
            {
                return _DailyFlag;
            }
            set
            {
                // Lifted Boolean test; nothing here relates DailyFlag to
                // AvailableForDailyRatesFlag or MultiDayFlag.
                if (_DailyFlag != value)
                {
                    OnDailyFlagChanging(value);
                    ReportPropertyChanging("DailyFlag");
                    _DailyFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DailyFlag");
                    OnDailyFlagChanged();
                }
            }
        }
        /// <summary>
        /// Independent of the other day-related flags; each is stored exactly as assigned.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _DailyFlag;
        partial void OnDailyFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnDailyFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String DefaultRegistrantTypeSource
        {
            // Returns the stored reference; null is a legal value here.
            get
            {
                return _DefaultRegistrantTypeSource;
            }
            set
            {
                // String != compares content ordinally and case-sensitively, so changing only the
                // letter case counts as a change and is reported.
                if (_DefaultRegistrantTypeSource != value)
                {
                    OnDefaultRegistrantTypeSourceChanging(value);
                    ReportPropertyChanging("DefaultRegistrantTypeSource");
                    // The second argument true allows null; with false, SetValidValue would throw
                    // on null, so this flag must agree with IsNullable=true above.
                    _DefaultRegistrantTypeSource = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DefaultRegistrantTypeSource");
                    OnDefaultRegistrantTypeSourceChanged();
                }
            }
        }
        /// <summary>
        /// Independent of RegistrantTypeSource; setting one does not copy into or clear the other.
        /// </summary>
        private global::System.String _DefaultRegistrantTypeSource;
        partial void OnDefaultRegistrantTypeSourceChanging(global::System.String value);
        partial void OnDefaultRegistrantTypeSourceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> DisplayEmergencyContact
        {
            get
            {
                return _DisplayEmergencyContact;
            }
            set
            {
                // Lifted Boolean test; setting null over true is a reported change.
                if (_DisplayEmergencyContact != value)
                {
                    OnDisplayEmergencyContactChanging(value);
                    ReportPropertyChanging("DisplayEmergencyContact");
                    _DisplayEmergencyContact = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayEmergencyContact");
                    OnDisplayEmergencyContactChanged();
                }
            }
        }
        /// <summary>
        /// Starts null; only a setter or the factory gives it a value.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _DisplayEmergencyContact;
        partial void OnDisplayEmergencyContactChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnDisplayEmergencyContactChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> DisplaySpecialNeedsControl
        {
            get
            {
                return _DisplaySpecialNeedsControl;
            }
            set
            {
                // Same change test as the other flags; an equal value leaves hooks and reports
                // untouched.
                if (_DisplaySpecialNeedsControl != value)
                {
                    OnDisplaySpecialNeedsControlChanging(value);
                    ReportPropertyChanging("DisplaySpecialNeedsControl");
                    _DisplaySpecialNeedsControl = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplaySpecialNeedsControl");
                    OnDisplaySpecialNeedsControlChanged();
                }
            }
        }
        /// <summary>
        /// Starts null on an instance made with new.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _DisplaySpecialNeedsControl;
        partial void OnDisplaySpecialNeedsControlChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnDisplaySpecialNeedsControlChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> EnableHotelReservationFlag
        {
            get
            {
                return _EnableHotelReservationFlag;
            }
            set
            {
                // Lifted Boolean test; turning this flag off does not clear
                // HotelReservationEventID.
                if (_EnableHotelReservationFlag != value)
                {
                    OnEnableHotelReservationFlagChanging(value);
                    ReportPropertyChanging("EnableHotelReservationFlag");
                    _EnableHotelReservationFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EnableHotelReservationFlag");
                    OnEnableHotelReservationFlagChanged();
                }
            }
        }
        /// <summary>
        /// Stored independently of HotelReservationEventID.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _EnableHotelReservationFlag;
        partial void OnEnableHotelReservationFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnEnableHotelReservationFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> EnablePrimaryRoomAndConfigration
        {
            get
            {
                return _EnablePrimaryRoomAndConfigration;
            }
            set
            {
                // Lifted Boolean test; writing the stored value again is skipped.
                if (_EnablePrimaryRoomAndConfigration != value)
                {
                    OnEnablePrimaryRoomAndConfigrationChanging(value);
                    // The reported name must stay spelled exactly as the property
                    // EnablePrimaryRoomAndConfigration so the changing and changed reports pair
                    // up.
                    ReportPropertyChanging("EnablePrimaryRoomAndConfigration");
                    _EnablePrimaryRoomAndConfigration = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EnablePrimaryRoomAndConfigration");
                    OnEnablePrimaryRoomAndConfigrationChanged();
                }
            }
        }
        /// <summary>
        /// The hook names below carry the same spelling as the property and must match it to be
        /// bound.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _EnablePrimaryRoomAndConfigration;
        partial void OnEnablePrimaryRoomAndConfigrationChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnEnablePrimaryRoomAndConfigrationChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> EndDate
        {
            // Returns the stored date with whatever DateTimeKind it was assigned; no conversion
            // happens on read.
            get
            {
                return _EndDate;
            }
            set
            {
                // DateTime comparison looks only at ticks, not Kind: a UTC and a local value with
                // the same ticks compare equal, so the second set is skipped and the stored Kind
                // stays.
                if (_EndDate != value)
                {
                    OnEndDateChanging(value);
                    ReportPropertyChanging("EndDate");
                    // For Nullable<DateTime>, SetValidValue passes the value through; no range or
                    // Kind check happens here.
                    _EndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                    OnEndDateChanged();
                }
            }
        }
        /// <summary>
        /// Not compared with StartDate; an EndDate earlier than StartDate is stored as given.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _EndDate;
        partial void OnEndDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnEndDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> EnforceInventoryFlag
        {
            get
            {
                return _EnforceInventoryFlag;
            }
            set
            {
                // Lifted Boolean test; null to true is reported, true to true is not.
                if (_EnforceInventoryFlag != value)
                {
                    OnEnforceInventoryFlagChanging(value);
                    ReportPropertyChanging("EnforceInventoryFlag");
                    _EnforceInventoryFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EnforceInventoryFlag");
                    OnEnforceInventoryFlagChanged();
                }
            }
        }
        /// <summary>
        /// Starts null on an instance made with new.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _EnforceInventoryFlag;
        partial void OnEnforceInventoryFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnEnforceInventoryFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> EnforceMasterBlockFlag
        {
            get
            {
                return _EnforceMasterBlockFlag;
            }
            set
            {
                // Same change test as the other flags.
                if (_EnforceMasterBlockFlag != value)
                {
                    OnEnforceMasterBlockFlagChanging(value);
                    ReportPropertyChanging("EnforceMasterBlockFlag");
                    _EnforceMasterBlockFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EnforceMasterBlockFlag");
                    OnEnforceMasterBlockFlagChanged();
                }
            }
        }
        /// <summary>
        /// Independent of EnforceInventoryFlag; each is stored as assigned.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _EnforceMasterBlockFlag;
        partial void OnEnforceMasterBlockFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnEnforceMasterBlockFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String EventFormatCodeString
        {
            get
            {
                return _EventFormatCodeString;
            }
            set
            {
                // Ordinal string comparison; null to null is equal and skipped, null to any string
                // is a change.
                if (_EventFormatCodeString != value)
                {
                    OnEventFormatCodeStringChanging(value);
                    ReportPropertyChanging("EventFormatCodeString");
                    // true lets null through SetValidValue; the string is stored without trimming
                    // or validation.
                    _EventFormatCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EventFormatCodeString");
                    OnEventFormatCodeStringChanged();
                }
            }
        }
        /// <summary>
        /// Stored as an opaque string; nothing here parses it.
        /// </summary>
        private global::System.String _EventFormatCodeString;
        partial void OnEventFormatCodeStringChanging(global::System.String value);
        partial void OnEventFormatCodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String FacilityLabelName
        {
            get
            {
                return _FacilityLabelName;
            }
            set
            {
                // Ordinal, case-sensitive string test, as for the other string properties.
                if (_FacilityLabelName != value)
                {
                    OnFacilityLabelNameChanging(value);
                    ReportPropertyChanging("FacilityLabelName");
                    // Nullable store; the string is kept exactly as given.
                    _FacilityLabelName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FacilityLabelName");
                    OnFacilityLabelNameChanged();
                }
            }
        }
        /// <summary>
        /// Independent of the other facility properties.
        /// </summary>
        private global::System.String _FacilityLabelName;
        partial void OnFacilityLabelNameChanging(global::System.String value);
        partial void OnFacilityLabelNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String FacilityLastName
        {
            get
            {
                return _FacilityLastName;
            }
            set
            {
                // Ordinal string test; a value that differs only in trailing spaces is a change.
                if (_FacilityLastName != value)
                {
                    OnFacilityLastNameChanging(value);
                    ReportPropertyChanging("FacilityLastName");
                    // Null is allowed because the second argument is true.
                    _FacilityLastName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FacilityLastName");
                    OnFacilityLastNameChanged();
                }
            }
        }
        /// <summary>
        /// Stored without relation to FacilityLabelName or FacilityMasterCustomer.
        /// </summary>
        private global::System.String _FacilityLastName;
        partial void OnFacilityLastNameChanging(global::System.String value);
        partial void OnFacilityLastNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String FacilityMasterCustomer
        {
            get
            {
                return _FacilityMasterCustomer;
            }
            set
            {
                // Ordinal string test; note this customer value is a string while
                // FacilitySubCustomer is an integer.
                if (_FacilityMasterCustomer != value)
                {
                    OnFacilityMasterCustomerChanging(value);
                    ReportPropertyChanging("FacilityMasterCustomer");
                    // Nullable store; no format check is made on the value.
                    _FacilityMasterCustomer = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FacilityMasterCustomer");
                    OnFacilityMasterCustomerChanged();
                }
            }
        }
        /// <summary>
        /// Not combined with FacilitySubCustomer here.
        /// </summary>
        private global::System.String _FacilityMasterCustomer;
        partial void OnFacilityMasterCustomerChanging(global::System.String value);
        partial void OnFacilityMasterCustomerChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> FacilitySubCustomer
        {
            get
            {
                return _FacilitySubCustomer;
            }
            set
            {
                // Nullable<Int32> test; 0 and null are different values, so 0 over null is
                // reported.
                if (_FacilitySubCustomer != value)
                {
                    OnFacilitySubCustomerChanging(value);
                    ReportPropertyChanging("FacilitySubCustomer");
                    // Passes the integer through unchanged.
                    _FacilitySubCustomer = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FacilitySubCustomer");
                    OnFacilitySubCustomerChanged();
                }
            }
        }
        /// <summary>
        /// Starts null on an instance made with new.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _FacilitySubCustomer;
        partial void OnFacilitySubCustomerChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnFacilitySubCustomerChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String HotelReservationEventID
        {
            get
            {
                return _HotelReservationEventID;
            }
            set
            {
                // Ordinal string test; the value is stored whether or not
                // EnableHotelReservationFlag is true.
                if (_HotelReservationEventID != value)
                {
                    OnHotelReservationEventIDChanging(value);
                    ReportPropertyChanging("HotelReservationEventID");
                    // Nullable store; null is allowed.
                    _HotelReservationEventID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("HotelReservationEventID");
                    OnHotelReservationEventIDChanged();
                }
            }
        }
        /// <summary>
        /// Kept independently of EnableHotelReservationFlag.
        /// </summary>
        private global::System.String _HotelReservationEventID;
        partial void OnHotelReservationEventIDChanging(global::System.String value);
        partial void OnHotelReservationEventIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> IncludeInProgramFlag
        {
            get
            {
                return _IncludeInProgramFlag;
            }
            set
            {
                // Lifted Boolean test; null and false differ.
                if (_IncludeInProgramFlag != value)
                {
                    OnIncludeInProgramFlagChanging(value);
                    ReportPropertyChanging("IncludeInProgramFlag");
                    _IncludeInProgramFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IncludeInProgramFlag");
                    OnIncludeInProgramFlagChanged();
                }
            }
        }
        /// <summary>
        /// Starts null on an instance made with new.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _IncludeInProgramFlag;
        partial void OnIncludeInProgramFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnIncludeInProgramFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> LastRefundDate
        {
            get
            {
                return _LastRefundDate;
            }
            set
            {
                // Tick-only DateTime comparison, so a change of Kind alone is not a change.
                if (_LastRefundDate != value)
                {
                    OnLastRefundDateChanging(value);
                    ReportPropertyChanging("LastRefundDate");
                    // No check that this date falls before StartDate or EndDate.
                    _LastRefundDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LastRefundDate");
                    OnLastRefundDateChanged();
                }
            }
        }
        /// <summary>
        /// Starts null on an instance made with new; the factory always fills it.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _LastRefundDate;
        partial void OnLastRefundDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnLastRefundDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> LastRegistrationDate
        {
            get
            {
                return _LastRegistrationDate;
            }
            set
            {
                // Tick-only comparison as for the other dates; a new date one tick later is a
                // change.
                if (_LastRegistrationDate != value)
                {
                    OnLastRegistrationDateChanging(value);
                    ReportPropertyChanging("LastRegistrationDate");
                    // Not ordered against LastRefundDate, StartDate or EndDate.
                    _LastRegistrationDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LastRegistrationDate");
                    OnLastRegistrationDateChanged();
                }
            }
        }
        /// <summary>
        /// Stored independently of the other dates.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _LastRegistrationDate;
        partial void OnLastRegistrationDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnLastRegistrationDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> LimitedSeatsThreshold
        {
            get
            {
                return _LimitedSeatsThreshold;
            }
            set
            {
                // Nullable<Int32> test; 10 to 10 is skipped, 10 to null is reported.
                if (_LimitedSeatsThreshold != value)
                {
                    OnLimitedSeatsThresholdChanging(value);
                    ReportPropertyChanging("LimitedSeatsThreshold");
                    // No check against Capacity; a threshold larger than Capacity is stored as
                    // given.
                    _LimitedSeatsThreshold = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LimitedSeatsThreshold");
                    OnLimitedSeatsThresholdChanged();
                }
            }
        }
        /// <summary>
        /// Starts null on an instance made with new.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _LimitedSeatsThreshold;
        partial void OnLimitedSeatsThresholdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnLimitedSeatsThresholdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Location
        {
            get
            {
                return _Location;
            }
            set
            {
                // Ordinal string test; null to a value is a change.
                if (_Location != value)
                {
                    OnLocationChanging(value);
                    ReportPropertyChanging("Location");
                    // Nullable store; the text is kept as given.
                    _Location = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Location");
                    OnLocationChanged();
                }
            }
        }
        /// <summary>
        /// Stored independently of the facility properties.
        /// </summary>
        private global::System.String _Location;
        partial void OnLocationChanging(global::System.String value);
        partial void OnLocationChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> MaxTickets
        {
            get
            {
                return _MaxTickets;
            }
            set
            {
                // Nullable<Int32> test; 0 is a stored value distinct from null.
                if (_MaxTickets != value)
                {
                    OnMaxTicketsChanging(value);
                    ReportPropertyChanging("MaxTickets");
                    // No limit is applied; 0 or a negative number is stored as given.
                    _MaxTickets = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MaxTickets");
                    OnMaxTicketsChanged();
                }
            }
        }
        /// <summary>
        /// Not related to Capacity here.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _MaxTickets;
        partial void OnMaxTicketsChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnMaxTicketsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> MinRequiredRegistrations
        {
            get
            {
                return _MinRequiredRegistrations;
            }
            set
            {
                // Nullable<Int32> test; 15 over 15 is skipped.
                if (_MinRequiredRegistrations != value)
                {
                    OnMinRequiredRegistrationsChanging(value);
                    ReportPropertyChanging("MinRequiredRegistrations");
                    // Not compared with Registrations or Capacity; a minimum above Capacity is
                    // accepted.
                    _MinRequiredRegistrations = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MinRequiredRegistrations");
                    OnMinRequiredRegistrationsChanged();
                }
            }
        }
        /// <summary>
        /// Starts null on an instance made with new.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _MinRequiredRegistrations;
        partial void OnMinRequiredRegistrationsChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnMinRequiredRegistrationsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> MultiDayFlag
        {
            get
            {
                return _MultiDayFlag;
            }
            set
            {
                // Lifted Boolean test; a false flag with MultiDayId set is stored as is.
                if (_MultiDayFlag != value)
                {
                    OnMultiDayFlagChanging(value);
                    ReportPropertyChanging("MultiDayFlag");
                    // Stored without touching MultiDayId.
                    _MultiDayFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MultiDayFlag");
                    OnMultiDayFlagChanged();
                }
            }
        }
        /// <summary>
        /// Independent of DailyFlag and MultiDayId.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _MultiDayFlag;
        partial void OnMultiDayFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnMultiDayFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MultiDayId
        {
            get
            {
                return _MultiDayId;
            }
            set
            {
                // Ordinal string test; null to a value is reported.
                if (_MultiDayId != value)
                {
                    OnMultiDayIdChanging(value);
                    ReportPropertyChanging("MultiDayId");
                    // Nullable store; the identifier is kept as an opaque string.
                    _MultiDayId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MultiDayId");
                    OnMultiDayIdChanged();
                }
            }
        }
        /// <summary>
        /// Not cleared when MultiDayFlag becomes false.
        /// </summary>
        private global::System.String _MultiDayId;
        partial void OnMultiDayIdChanging(global::System.String value);
        partial void OnMultiDayIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> ParentProductID
        {
            get
            {
                return _ParentProductID;
            }
            set
            {
                // Nullable<Int64> test; this is a plain scalar, so changing it loads or changes no
                // related object.
                if (_ParentProductID != value)
                {
                    OnParentProductIDChanging(value);
                    ReportPropertyChanging("ParentProductID");
                    // Passes the value through; 0 is stored as a real value, not as an absent
                    // parent.
                    _ParentProductID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ParentProductID");
                    OnParentProductIDChanged();
                }
            }
        }
        /// <summary>
        /// Starts null on an instance made with new; the factory always fills it.
        /// </summary>
        private global::System.Nullable<global::System.Int64> _ParentProductID;
        partial void OnParentProductIDChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnParentProductIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String RegistrantTypeSource
        {
            get
            {
                return _RegistrantTypeSource;
            }
            set
            {
                // Ordinal string test; this value and DefaultRegistrantTypeSource are compared and
                // stored separately.
                if (_RegistrantTypeSource != value)
                {
                    OnRegistrantTypeSourceChanging(value);
                    ReportPropertyChanging("RegistrantTypeSource");
                    // Nullable store; null is allowed.
                    _RegistrantTypeSource = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RegistrantTypeSource");
                    OnRegistrantTypeSourceChanged();
                }
            }
        }
        /// <summary>
        /// Independent of DefaultRegistrantTypeSource.
        /// </summary>
        private global::System.String _RegistrantTypeSource;
        partial void OnRegistrantTypeSourceChanging(global::System.String value);
        partial void OnRegistrantTypeSourceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> Registrations
        {
            get
            {
                return _Registrations;
            }
            set
            {
                // Nullable<Int32> test; 20 to 21 is reported, 21 to 21 is skipped.
                if (_Registrations != value)
                {
                    OnRegistrationsChanging(value);
                    ReportPropertyChanging("Registrations");
                    // Not checked against Capacity and not used to update AvailableRegistrations.
                    _Registrations = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Registrations");
                    OnRegistrationsChanged();
                }
            }
        }
        /// <summary>
        /// Starts null on an instance made with new.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _Registrations;
        partial void OnRegistrationsChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnRegistrationsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String RepeatedEventId
        {
            get
            {
                return _RepeatedEventId;
            }
            set
            {
                // Ordinal string test; null to a value is reported.
                if (_RepeatedEventId != value)
                {
                    OnRepeatedEventIdChanging(value);
                    ReportPropertyChanging("RepeatedEventId");
                    // Nullable store; the identifier is kept as given.
                    _RepeatedEventId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RepeatedEventId");
                    OnRepeatedEventIdChanged();
                }
            }
        }
        /// <summary>
        /// Stored independently of MultiDayId.
        /// </summary>
        private global::System.String _RepeatedEventId;
        partial void OnRepeatedEventIdChanging(global::System.String value);
        partial void OnRepeatedEventIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SessionTrackCodeString
        {
            get
            {
                return _SessionTrackCodeString;
            }
            set
            {
                // Ordinal string test; only an exact match is skipped.
                if (_SessionTrackCodeString != value)
                {
                    OnSessionTrackCodeStringChanging(value);
                    ReportPropertyChanging("SessionTrackCodeString");
                    // Nullable store; nothing splits or parses the string.
                    _SessionTrackCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionTrackCodeString");
                    OnSessionTrackCodeStringChanged();
                }
            }
        }
        /// <summary>
        /// Starts null on an instance made with new.
        /// </summary>
        private global::System.String _SessionTrackCodeString;
        partial void OnSessionTrackCodeStringChanging(global::System.String value);
        partial void OnSessionTrackCodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                // Tick-only DateTime comparison; the stored Kind is kept when only Kind differs.
                if (_StartDate != value)
                {
                    OnStartDateChanging(value);
                    ReportPropertyChanging("StartDate");
                    // Stored without conversion by TimeZoneCodeString.
                    _StartDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartDate");
                    OnStartDateChanged();
                }
            }
        }
        /// <summary>
        /// Not compared with EndDate here.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _StartDate;
        partial void OnStartDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnStartDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String TimeZoneCodeString
        {
            get
            {
                return _TimeZoneCodeString;
            }
            set
            {
                // Ordinal string test; null to a value is a change.
                if (_TimeZoneCodeString != value)
                {
                    OnTimeZoneCodeStringChanging(value);
                    ReportPropertyChanging("TimeZoneCodeString");
                    // Stored as an opaque string; no date in this class is converted by it.
                    _TimeZoneCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TimeZoneCodeString");
                    OnTimeZoneCodeStringChanged();
                }
            }
        }
        /// <summary>
        /// Starts null on an instance made with new.
        /// </summary>
        private global::System.String _TimeZoneCodeString;
        partial void OnTimeZoneCodeStringChanging(global::System.String value);
        partial void OnTimeZoneCodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String TwitterHashtag
        {
            get
            {
                return _TwitterHashtag;
            }
            set
            {
                // Ordinal, case-sensitive test, so a value differing only in case is a change.
                if (_TwitterHashtag != value)
                {
                    OnTwitterHashtagChanging(value);
                    ReportPropertyChanging("TwitterHashtag");
                    // Nullable store; the text is kept as given, with no prefix added or removed.
                    _TwitterHashtag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TwitterHashtag");
                    OnTwitterHashtagChanged();
                }
            }
        }
        /// <summary>
        /// Starts null on an instance made with new.
        /// </summary>
        private global::System.String _TwitterHashtag;
        partial void OnTwitterHashtagChanging(global::System.String value);
        partial void OnTwitterHashtagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> WaitListCapacity
        {
            get
            {
                return _WaitListCapacity;
            }
            set
            {
                // Nullable<Int32> test; 0 to 0 is skipped, null to 0 is reported.
                if (_WaitListCapacity != value)
                {
                    OnWaitListCapacityChanging(value);
                    ReportPropertyChanging("WaitListCapacity");
                    // No limit is applied; the value is not compared with Capacity.
                    _WaitListCapacity = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WaitListCapacity");
                    OnWaitListCapacityChanged();
                }
            }
        }
        /// <summary>
        /// Starts null on an instance made with new.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _WaitListCapacity;
        partial void OnWaitListCapacityChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnWaitListCapacityChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> WaitListRegistrations
        {
            get
            {
                return _WaitListRegistrations;
            }
            set
            {
                // Nullable<Int32> test; nothing keeps this at or below WaitListCapacity, so 12
                // against a capacity of 10 is stored.
                if (_WaitListRegistrations != value)
                {
                    OnWaitListRegistrationsChanging(value);
                    ReportPropertyChanging("WaitListRegistrations");
                    // Passes the count through unchanged, negatives included.
                    _WaitListRegistrations = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WaitListRegistrations");
                    OnWaitListRegistrationsChanged();
                }
            }
        }
        /// <summary>
        /// Last backing field; like the others it is written only through the setter above or by
        /// serialization.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _WaitListRegistrations;
        /// <summary>
        /// Partial hook; a hook implementation must use this exact name to be bound, otherwise the
        /// call is dropped.
        /// </summary>
        partial void OnWaitListRegistrationsChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnWaitListRegistrationsChanged();

        #endregion

    }

    #endregion

    #endregion

}

#pragma warning restore 1591

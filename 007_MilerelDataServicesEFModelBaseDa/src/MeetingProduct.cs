/*
 * Suppresses compiler warning 1591, which flags public members that have no XML documentation
 * comment, for the whole file; the matching restore at the end turns it back on. The file defines
 * an Entity Framework entity for a meeting product as a flat record of scalar values, one private
 * backing field per property, keyed by the Int64 ProductId. CreateMeetingProduct builds an
 * instance by assigning each property in turn through its public setter, so construction takes the
 * same path as any later edit. Each setter compares the incoming value with its field and, only
 * when they differ, calls ReportPropertyChanging, stores the value through
 * StructuralObject.SetValidValue, and then calls ReportPropertyChanged. ProductId is the only
 * non-nullable property, and the data-contract and serializable attributes let instances be
 * serialized with object references preserved.
 */
#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MeetingProduct")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class MeetingProduct : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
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
            // The new instance starts with every backing field at its default: _ProductId is 0,
            // and every nullable and string field is null. The setters below compare against these
            // defaults, so whether the factory reports a change for a property depends on the
            // argument given.
            MeetingProduct meetingProduct = new MeetingProduct();
            // Because _ProductId starts at 0, passing ProductId 0 makes the setter's inequality
            // test false, and neither notification call runs. A key such as 42 goes through the
            // full path: changing report, store, changed report.
            meetingProduct.ProductId = ProductId;
            // Each Boolean argument converts implicitly to the Nullable<Boolean> property, so a
            // factory-built object holds true or false in every flag. A flag becomes null only
            // when null is assigned to it after construction.
            meetingProduct.AllowCapacityOverride = AllowCapacityOverride;
            meetingProduct.AllowSessionConflictFlag = AllowSessionConflictFlag;
            meetingProduct.AttendanceDefaultFlag = AttendanceDefaultFlag;
            meetingProduct.AttendanceDefaultFlagChanged = AttendanceDefaultFlagChanged;
            meetingProduct.AvailableForDailyRatesFlag = AvailableForDailyRatesFlag;
            // AvailableRegistrations is stored exactly as passed. Nothing here derives it from
            // Capacity or Registrations, so any consistency between those counts is up to the
            // caller.
            meetingProduct.AvailableRegistrations = AvailableRegistrations;
            meetingProduct.AvailableWaitlistRegistrations = AvailableWaitlistRegistrations;
            // Capacity starts null, so even an argument of 0 counts as a change. The lifted
            // comparison null != 0 is true, so the setter reports the change and stores 0.
            meetingProduct.Capacity = Capacity;
            meetingProduct.CreateSessionDetailPage = CreateSessionDetailPage;
            meetingProduct.DailyFlag = DailyFlag;
            // String arguments pass through unchecked. A null argument is accepted because the
            // setter calls SetValidValue with isNullable true. Since the field already starts
            // null, a null argument here reports nothing.
            meetingProduct.DefaultRegistrantTypeSource = DefaultRegistrantTypeSource;
            meetingProduct.DisplayEmergencyContact = DisplayEmergencyContact;
            meetingProduct.DisplaySpecialNeedsControl = DisplaySpecialNeedsControl;
            meetingProduct.EnableHotelReservationFlag = EnableHotelReservationFlag;
            meetingProduct.EnablePrimaryRoomAndConfigration = EnablePrimaryRoomAndConfigration;
            // The DateTime argument becomes a non-null Nullable<DateTime>. The class never checks
            // the order of StartDate, EndDate, LastRegistrationDate and LastRefundDate against
            // each other.
            meetingProduct.EndDate = EndDate;
            meetingProduct.EnforceInventoryFlag = EnforceInventoryFlag;
            meetingProduct.EnforceMasterBlockFlag = EnforceMasterBlockFlag;
            meetingProduct.EventFormatCodeString = EventFormatCodeString;
            meetingProduct.FacilityLabelName = FacilityLabelName;
            meetingProduct.FacilityLastName = FacilityLastName;
            // FacilityMasterCustomer is a string, but FacilitySubCustomer on the next line is an
            // Int32, so the two are not interchangeable despite their paired names.
            meetingProduct.FacilityMasterCustomer = FacilityMasterCustomer;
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
            // ParentProductID arrives as a plain Int64, so the factory always stores a number, 0
            // included. Making the parent null requires assigning null to the property afterwards.
            meetingProduct.ParentProductID = ParentProductID;
            meetingProduct.RegistrantTypeSource = RegistrantTypeSource;
            meetingProduct.Registrations = Registrations;
            meetingProduct.RepeatedEventId = RepeatedEventId;
            meetingProduct.SessionTrackCodeString = SessionTrackCodeString;
            meetingProduct.StartDate = StartDate;
            meetingProduct.TimeZoneCodeString = TimeZoneCodeString;
            meetingProduct.TwitterHashtag = TwitterHashtag;
            meetingProduct.WaitListCapacity = WaitListCapacity;
            // Arguments are applied in parameter order. Every property whose argument differed
            // from its default has already gone through its changing and changed reports before
            // the object is returned.
            meetingProduct.WaitListRegistrations = WaitListRegistrations;
            // Nothing in this method adds the object to a context or collection; the caller
            // decides what to do with it.
            return meetingProduct;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int64 ProductId
        {
            // Returns the stored key directly; an instance that has not been given a key reads 0.
            get
            {
                return _ProductId;
            }
            set
            {
                // Skipping equal values means a repeated assignment has no effect at all: setting
                // 42 over 42 produces no reports and no write.
                if (_ProductId != value)
                {
                    // The changing call runs before the field is written, so while it runs the
                    // property still returns the old key. If it throws, the key is left unchanged.
                    ReportPropertyChanging("ProductId");
                    // For a non-nullable Int64, SetValidValue returns the value unchanged. The
                    // attributes mark this property as the entity key with IsNullable false, and
                    // it is the only property in the class so marked.
                    _ProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    // Runs after the write, so by this point the getter already returns the new
                    // key.
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        /// <summary>
        /// Backing store for the entity key, and the only field in the class that cannot hold null.
        /// </summary>
        private global::System.Int64 _ProductId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AllowCapacityOverride
        {
            get
            {
                return _AllowCapacityOverride;
            }
            set
            {
                // This is a lifted inequality on Nullable<Boolean>. Null against null counts as
                // equal and skips the reports, but null against false counts as a change, so
                // clearing the flag and setting it to false are different edits.
                if (_AllowCapacityOverride != value)
                {
                    ReportPropertyChanging("AllowCapacityOverride");
                    _AllowCapacityOverride = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowCapacityOverride");
                }
            }
        }
        /// <summary>
        /// Has no initializer, so the flag reads null until it is set, either by the factory or by
        /// direct assignment.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _AllowCapacityOverride;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AllowSessionConflictFlag
        {
            get
            {
                return _AllowSessionConflictFlag;
            }
            set
            {
                if (_AllowSessionConflictFlag != value)
                {
                    // The changing call comes first, and the field is written only if that call
                    // returns. An exception from it leaves AllowSessionConflictFlag at its old
                    // value.
                    ReportPropertyChanging("AllowSessionConflictFlag");
                    _AllowSessionConflictFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowSessionConflictFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _AllowSessionConflictFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AttendanceDefaultFlag
        {
            get
            {
                return _AttendanceDefaultFlag;
            }
            set
            {
                if (_AttendanceDefaultFlag != value)
                {
                    // The string literal is the only link between this report and the property.
                    // Renaming the property without updating the literal leaves the notifications
                    // naming the old property.
                    ReportPropertyChanging("AttendanceDefaultFlag");
                    _AttendanceDefaultFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AttendanceDefaultFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _AttendanceDefaultFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AttendanceDefaultFlagChanged
        {
            get
            {
                return _AttendanceDefaultFlagChanged;
            }
            set
            {
                // Nothing in this class sets this flag when AttendanceDefaultFlag changes. The two
                // are independent stored values, and each is written only through its own setter.
                if (_AttendanceDefaultFlagChanged != value)
                {
                    ReportPropertyChanging("AttendanceDefaultFlagChanged");
                    _AttendanceDefaultFlagChanged = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AttendanceDefaultFlagChanged");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _AttendanceDefaultFlagChanged;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AvailableForDailyRatesFlag
        {
            get
            {
                return _AvailableForDailyRatesFlag;
            }
            set
            {
                if (_AvailableForDailyRatesFlag != value)
                {
                    ReportPropertyChanging("AvailableForDailyRatesFlag");
                    // SetValidValue on a Nullable<Boolean> passes the value through as is, null
                    // included, so clearing this flag is permitted.
                    _AvailableForDailyRatesFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableForDailyRatesFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _AvailableForDailyRatesFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> AvailableRegistrations
        {
            get
            {
                return _AvailableRegistrations;
            }
            set
            {
                // This is an Int32? comparison: going from null to 0 is a change and is reported,
                // while 0 to 0 is not. No lower or upper bound is checked, so a negative count is
                // stored as given.
                if (_AvailableRegistrations != value)
                {
                    ReportPropertyChanging("AvailableRegistrations");
                    _AvailableRegistrations = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableRegistrations");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _AvailableRegistrations;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> AvailableWaitlistRegistrations
        {
            get
            {
                return _AvailableWaitlistRegistrations;
            }
            set
            {
                if (_AvailableWaitlistRegistrations != value)
                {
                    ReportPropertyChanging("AvailableWaitlistRegistrations");
                    _AvailableWaitlistRegistrations = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableWaitlistRegistrations");
                }
            }
        }
        /// <summary>
        /// Holds its value independently of WaitListCapacity and WaitListRegistrations; the class
        /// computes nothing across these fields.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _AvailableWaitlistRegistrations;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> Capacity
        {
            get
            {
                return _Capacity;
            }
            set
            {
                // Example: with Capacity at 100, assigning 100 again skips both reports. Assigning
                // 120 reports Capacity changing, stores 120, then reports Capacity changed.
                if (_Capacity != value)
                {
                    ReportPropertyChanging("Capacity");
                    _Capacity = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Capacity");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _Capacity;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> CreateSessionDetailPage
        {
            get
            {
                // The getter returns the field with no fallback, so an unset flag reads null
                // rather than false. Callers that need a plain Boolean must decide how to treat
                // null.
                return _CreateSessionDetailPage;
            }
            set
            {
                if (_CreateSessionDetailPage != value)
                {
                    ReportPropertyChanging("CreateSessionDetailPage");
                    _CreateSessionDetailPage = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CreateSessionDetailPage");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _CreateSessionDetailPage;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> DailyFlag
        {
            get
            {
                return _DailyFlag;
            }
            set
            {
                if (_DailyFlag != value)
                {
                    // DailyFlag and MultiDayFlag are separate fields; changing one leaves the
                    // other as it was.
                    ReportPropertyChanging("DailyFlag");
                    _DailyFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DailyFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _DailyFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String DefaultRegistrantTypeSource
        {
            get
            {
                return _DefaultRegistrantTypeSource;
            }
            set
            {
                // String inequality is ordinal and case-sensitive. Changing only the letter case,
                // or replacing null with an empty string, is reported as a change.
                if (_DefaultRegistrantTypeSource != value)
                {
                    ReportPropertyChanging("DefaultRegistrantTypeSource");
                    // The true argument tells SetValidValue that the value may be null. With false
                    // it would throw on null instead of storing it.
                    _DefaultRegistrantTypeSource = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DefaultRegistrantTypeSource");
                }
            }
        }
        private global::System.String _DefaultRegistrantTypeSource;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> DisplayEmergencyContact
        {
            get
            {
                return _DisplayEmergencyContact;
            }
            set
            {
                if (_DisplayEmergencyContact != value)
                {
                    // Reported under the exact property name, so anything keyed on that name sees
                    // "DisplayEmergencyContact" before the write and again after it.
                    ReportPropertyChanging("DisplayEmergencyContact");
                    _DisplayEmergencyContact = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayEmergencyContact");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _DisplayEmergencyContact;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> DisplaySpecialNeedsControl
        {
            get
            {
                return _DisplaySpecialNeedsControl;
            }
            set
            {
                if (_DisplaySpecialNeedsControl != value)
                {
                    // Because the report happens only after the inequality test passes,
                    // reassigning the current value, including null over null, never reaches this
                    // call.
                    ReportPropertyChanging("DisplaySpecialNeedsControl");
                    _DisplaySpecialNeedsControl = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplaySpecialNeedsControl");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _DisplaySpecialNeedsControl;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> EnableHotelReservationFlag
        {
            get
            {
                return _EnableHotelReservationFlag;
            }
            set
            {
                if (_EnableHotelReservationFlag != value)
                {
                    ReportPropertyChanging("EnableHotelReservationFlag");
                    // Setting this flag does not touch HotelReservationEventID; the two are stored
                    // and changed separately.
                    _EnableHotelReservationFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EnableHotelReservationFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _EnableHotelReservationFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> EnablePrimaryRoomAndConfigration
        {
            get
            {
                return _EnablePrimaryRoomAndConfigration;
            }
            set
            {
                if (_EnablePrimaryRoomAndConfigration != value)
                {
                    // The literal is spelled exactly like the property name, and it has to stay
                    // that way for the report to name this property.
                    ReportPropertyChanging("EnablePrimaryRoomAndConfigration");
                    _EnablePrimaryRoomAndConfigration = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EnablePrimaryRoomAndConfigration");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _EnablePrimaryRoomAndConfigration;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                // Nullable<DateTime> equality compares ticks only and ignores DateTimeKind. A
                // value that differs only in Kind is treated as equal, so the setter skips it and
                // the stored Kind stays as before.
                if (_EndDate != value)
                {
                    ReportPropertyChanging("EndDate");
                    // SetValidValue returns the DateTime? as given. No conversion to local or
                    // universal time happens here.
                    _EndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _EndDate;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> EnforceInventoryFlag
        {
            get
            {
                return _EnforceInventoryFlag;
            }
            set
            {
                if (_EnforceInventoryFlag != value)
                {
                    // If ReportPropertyChanged on a later line throws, the field has already been
                    // written, so the new value stays even though the changed report did not
                    // complete.
                    ReportPropertyChanging("EnforceInventoryFlag");
                    _EnforceInventoryFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EnforceInventoryFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _EnforceInventoryFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> EnforceMasterBlockFlag
        {
            get
            {
                return _EnforceMasterBlockFlag;
            }
            set
            {
                if (_EnforceMasterBlockFlag != value)
                {
                    // Same guard as the other flags: only a real move between true, false and null
                    // reaches the notification calls.
                    ReportPropertyChanging("EnforceMasterBlockFlag");
                    _EnforceMasterBlockFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EnforceMasterBlockFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _EnforceMasterBlockFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EventFormatCodeString
        {
            get
            {
                return _EventFormatCodeString;
            }
            set
            {
                if (_EventFormatCodeString != value)
                {
                    ReportPropertyChanging("EventFormatCodeString");
                    // The string is kept as a single value with no parsing or splitting; whatever
                    // format it carries is left for other code to interpret.
                    _EventFormatCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EventFormatCodeString");
                }
            }
        }
        private global::System.String _EventFormatCodeString;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FacilityLabelName
        {
            get
            {
                return _FacilityLabelName;
            }
            set
            {
                // The comparison is by string content, not by reference, so assigning an equal
                // string built elsewhere does not count as a change.
                if (_FacilityLabelName != value)
                {
                    ReportPropertyChanging("FacilityLabelName");
                    _FacilityLabelName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FacilityLabelName");
                }
            }
        }
        private global::System.String _FacilityLabelName;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FacilityLastName
        {
            get
            {
                return _FacilityLastName;
            }
            set
            {
                if (_FacilityLastName != value)
                {
                    ReportPropertyChanging("FacilityLastName");
                    // Null is accepted through SetValidValue's isNullable true, so clearing the
                    // name with null goes through the same report-and-store path as any other
                    // change.
                    _FacilityLastName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FacilityLastName");
                }
            }
        }
        private global::System.String _FacilityLastName;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FacilityMasterCustomer
        {
            get
            {
                return _FacilityMasterCustomer;
            }
            set
            {
                if (_FacilityMasterCustomer != value)
                {
                    ReportPropertyChanging("FacilityMasterCustomer");
                    // Held as text even though FacilitySubCustomer is numeric, so the setter
                    // compares strings ordinally; "007" and "7" are different values here.
                    _FacilityMasterCustomer = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FacilityMasterCustomer");
                }
            }
        }
        private global::System.String _FacilityMasterCustomer;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> FacilitySubCustomer
        {
            get
            {
                return _FacilitySubCustomer;
            }
            set
            {
                // This is an Int32? comparison, so 0 and null are distinct: assigning 0 over null
                // reports a change, and assigning null over 0 does too.
                if (_FacilitySubCustomer != value)
                {
                    ReportPropertyChanging("FacilitySubCustomer");
                    _FacilitySubCustomer = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FacilitySubCustomer");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _FacilitySubCustomer;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String HotelReservationEventID
        {
            get
            {
                return _HotelReservationEventID;
            }
            set
            {
                // Stored as a string with no format check. An empty string and null compare
                // unequal, so switching between them is reported.
                if (_HotelReservationEventID != value)
                {
                    ReportPropertyChanging("HotelReservationEventID");
                    _HotelReservationEventID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("HotelReservationEventID");
                }
            }
        }
        private global::System.String _HotelReservationEventID;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IncludeInProgramFlag
        {
            get
            {
                return _IncludeInProgramFlag;
            }
            set
            {
                // The getter in this property returns the field unchanged; any default for a null
                // flag has to be applied by the caller.
                if (_IncludeInProgramFlag != value)
                {
                    ReportPropertyChanging("IncludeInProgramFlag");
                    _IncludeInProgramFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IncludeInProgramFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IncludeInProgramFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> LastRefundDate
        {
            get
            {
                return _LastRefundDate;
            }
            set
            {
                // No check ties LastRefundDate to LastRegistrationDate, StartDate or EndDate; each
                // date setter guards only its own field.
                if (_LastRefundDate != value)
                {
                    ReportPropertyChanging("LastRefundDate");
                    _LastRefundDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LastRefundDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _LastRefundDate;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> LastRegistrationDate
        {
            get
            {
                return _LastRegistrationDate;
            }
            set
            {
                // Example: with the field holding a date, assigning null reports a change and
                // stores null, and assigning null again then does nothing.
                if (_LastRegistrationDate != value)
                {
                    ReportPropertyChanging("LastRegistrationDate");
                    _LastRegistrationDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LastRegistrationDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _LastRegistrationDate;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> LimitedSeatsThreshold
        {
            get
            {
                return _LimitedSeatsThreshold;
            }
            set
            {
                // Kept alongside Capacity and Registrations, but nothing here compares against it;
                // the class only stores the threshold.
                if (_LimitedSeatsThreshold != value)
                {
                    ReportPropertyChanging("LimitedSeatsThreshold");
                    _LimitedSeatsThreshold = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LimitedSeatsThreshold");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _LimitedSeatsThreshold;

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
                // Location is free text passed through SetValidValue with isNullable true, so any
                // string, including null or an empty string, is stored as given.
                if (_Location != value)
                {
                    ReportPropertyChanging("Location");
                    _Location = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Location");
                }
            }
        }
        private global::System.String _Location;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> MaxTickets
        {
            get
            {
                return _MaxTickets;
            }
            set
            {
                // No range is enforced, so 0 and negative values are stored like any other; only a
                // change from the current value is reported.
                if (_MaxTickets != value)
                {
                    ReportPropertyChanging("MaxTickets");
                    _MaxTickets = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MaxTickets");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _MaxTickets;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> MinRequiredRegistrations
        {
            get
            {
                return _MinRequiredRegistrations;
            }
            set
            {
                // Stored independently of Registrations and Capacity. The class never checks
                // whether the current registrations meet this minimum.
                if (_MinRequiredRegistrations != value)
                {
                    ReportPropertyChanging("MinRequiredRegistrations");
                    _MinRequiredRegistrations = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MinRequiredRegistrations");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _MinRequiredRegistrations;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> MultiDayFlag
        {
            get
            {
                return _MultiDayFlag;
            }
            set
            {
                // A move from null to true is reported once; setting true again afterwards leaves
                // both notifications silent.
                if (_MultiDayFlag != value)
                {
                    ReportPropertyChanging("MultiDayFlag");
                    _MultiDayFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MultiDayFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _MultiDayFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MultiDayId
        {
            get
            {
                return _MultiDayId;
            }
            set
            {
                // Kept as text. Setting MultiDayId does not change MultiDayFlag, and the reverse
                // holds too.
                if (_MultiDayId != value)
                {
                    ReportPropertyChanging("MultiDayId");
                    _MultiDayId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MultiDayId");
                }
            }
        }
        private global::System.String _MultiDayId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ParentProductID
        {
            get
            {
                return _ParentProductID;
            }
            set
            {
                // This is an Int64? comparison, so setting null over 0 is a change. No check ties
                // the value to ProductId or to any other row.
                if (_ParentProductID != value)
                {
                    ReportPropertyChanging("ParentProductID");
                    _ParentProductID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ParentProductID");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ParentProductID;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String RegistrantTypeSource
        {
            get
            {
                return _RegistrantTypeSource;
            }
            set
            {
                if (_RegistrantTypeSource != value)
                {
                    ReportPropertyChanging("RegistrantTypeSource");
                    // As with the other string properties, the true argument lets null through
                    // SetValidValue. A non-null value is stored unchanged.
                    _RegistrantTypeSource = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RegistrantTypeSource");
                }
            }
        }
        private global::System.String _RegistrantTypeSource;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> Registrations
        {
            get
            {
                return _Registrations;
            }
            set
            {
                // Registrations is not recomputed from anything. Lowering it, say from 10 to 8,
                // does not update AvailableRegistrations; each count changes only through its own
                // setter.
                if (_Registrations != value)
                {
                    ReportPropertyChanging("Registrations");
                    _Registrations = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Registrations");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _Registrations;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String RepeatedEventId
        {
            get
            {
                return _RepeatedEventId;
            }
            set
            {
                // Stored as text with the usual string guard, so an identical string assigned
                // again produces no notifications.
                if (_RepeatedEventId != value)
                {
                    ReportPropertyChanging("RepeatedEventId");
                    _RepeatedEventId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RepeatedEventId");
                }
            }
        }
        private global::System.String _RepeatedEventId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SessionTrackCodeString
        {
            get
            {
                return _SessionTrackCodeString;
            }
            set
            {
                // The string is stored whole with no trimming; a value with trailing spaces
                // differs from the same value without them and is reported as a change.
                if (_SessionTrackCodeString != value)
                {
                    ReportPropertyChanging("SessionTrackCodeString");
                    _SessionTrackCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionTrackCodeString");
                }
            }
        }
        private global::System.String _SessionTrackCodeString;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                // Like EndDate, equality here ignores DateTimeKind. Assigning the same instant
                // with a different Kind skips the write and keeps the old Kind.
                if (_StartDate != value)
                {
                    ReportPropertyChanging("StartDate");
                    _StartDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _StartDate;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String TimeZoneCodeString
        {
            get
            {
                return _TimeZoneCodeString;
            }
            set
            {
                // Stored as text with no validation. Changing it does not adjust StartDate,
                // EndDate or any other date in this class.
                if (_TimeZoneCodeString != value)
                {
                    ReportPropertyChanging("TimeZoneCodeString");
                    _TimeZoneCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TimeZoneCodeString");
                }
            }
        }
        private global::System.String _TimeZoneCodeString;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String TwitterHashtag
        {
            get
            {
                return _TwitterHashtag;
            }
            set
            {
                // The hashtag is stored as given, with or without a leading '#'; nothing here adds
                // or strips one.
                if (_TwitterHashtag != value)
                {
                    ReportPropertyChanging("TwitterHashtag");
                    _TwitterHashtag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TwitterHashtag");
                }
            }
        }
        private global::System.String _TwitterHashtag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> WaitListCapacity
        {
            get
            {
                return _WaitListCapacity;
            }
            set
            {
                // Capacity and WaitListCapacity are separate nullable counts with no relation
                // enforced between them.
                if (_WaitListCapacity != value)
                {
                    ReportPropertyChanging("WaitListCapacity");
                    _WaitListCapacity = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WaitListCapacity");
                }
            }
        }
        /// <summary>
        /// Reads null until set, and null is distinct from 0 in the setter's comparison.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _WaitListCapacity;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> WaitListRegistrations
        {
            get
            {
                return _WaitListRegistrations;
            }
            set
            {
                // This is the same lifted Int32? test as the other counts: an assignment of 3 over
                // 3 does nothing, while 3 over null reports and stores 3.
                if (_WaitListRegistrations != value)
                {
                    ReportPropertyChanging("WaitListRegistrations");
                    _WaitListRegistrations = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WaitListRegistrations");
                }
            }
        }
        /// <summary>
        /// Last backing field; like the other non-key fields it has no initializer and can hold
        /// null.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _WaitListRegistrations;

        #endregion

    }

    #endregion

    
}
#pragma warning restore 1591

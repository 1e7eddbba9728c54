/*
 * Carries the parameters of a meeting listing request as an Entity Framework entity keyed by the
 * string InternalKey, with the other fields as optional filter and paging values. The static
 * factory takes every value as a non-nullable type and routes each through its property setter.
 * Every setter follows one pattern: when the new value equals the stored one it does nothing.
 * Otherwise it reports the coming change, stores the value through StructuralObject.SetValidValue,
 * and reports the finished change. Nothing here checks that values agree with one another, so
 * month bounds, customer identifiers and paging numbers are stored exactly as given.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    using System;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetMeetingListingInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileGetMeetingListingInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        /// <summary>
        /// Create a new MobileGetMeetingListingInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="IsStaffMember">Initial value of the IsStaffMember property.</param>
        /// <param name="IsMember">Initial value of the IsMember property.</param>
        /// <param name="FromMonth">Initial value of the FromMonth property.</param>
        /// <param name="ToMonth">Initial value of the ToMonth property.</param>
        /// <param name="OrgID">Initial value of the OrgID property.</param>
        /// <param name="OrgUnitID">Initial value of the OrgUnitID property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="QualifiedRateStructures">Initial value of the QualifiedRateStructures property.</param>
        /// <param name="StartIndex">Initial value of the StartIndex property.</param>
        /// <param name="ItemsPerPage">Initial value of the ItemsPerPage property.</param>
        /// <param name="MeetingID">Initial value of the MeetingID property.</param>
        public static MobileGetMeetingListingInput CreateMobileGetMeetingListingInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean IsStaffMember, global::System.Boolean IsMember, global::System.Int32 FromMonth, global::System.Int32 ToMonth, global::System.String OrgID, global::System.String OrgUnitID, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String QualifiedRateStructures, global::System.Int32 StartIndex, global::System.Int32 ItemsPerPage, global::System.Int64 MeetingID) {
            // Properties are assigned in parameter order. Because InternalKey comes first, a null
            // key throws before any other field is touched, and no object is returned.
            MobileGetMeetingListingInput mobileGetMeetingListingInput = new MobileGetMeetingListingInput();
            mobileGetMeetingListingInput.InternalKey = InternalKey;
            mobileGetMeetingListingInput.NavigationKey = NavigationKey;
            // The bool and int arguments convert implicitly to the Nullable properties, so a
            // factory-built request has a value in every non-string field. Only the string fields
            // can start out null, and InternalKey cannot.
            mobileGetMeetingListingInput.IsStaffMember = IsStaffMember;
            mobileGetMeetingListingInput.IsMember = IsMember;
            // FromMonth and ToMonth are stored unchanged, so 3 and 7 stay 3 and 7. No range is
            // checked and no ordering between the two is enforced.
            mobileGetMeetingListingInput.FromMonth = FromMonth;
            mobileGetMeetingListingInput.ToMonth = ToMonth;
            mobileGetMeetingListingInput.OrgID = OrgID;
            mobileGetMeetingListingInput.OrgUnitID = OrgUnitID;
            // MasterCustomerId is a string and SubCustomerId an int. Both are stored as passed,
            // with no lookup or format check.
            mobileGetMeetingListingInput.MasterCustomerId = MasterCustomerId;
            mobileGetMeetingListingInput.SubCustomerId = SubCustomerId;
            mobileGetMeetingListingInput.QualifiedRateStructures = QualifiedRateStructures;
            // StartIndex and ItemsPerPage are stored without checks, so zero or negative values
            // reach the properties unchanged.
            mobileGetMeetingListingInput.StartIndex = StartIndex;
            mobileGetMeetingListingInput.ItemsPerPage = ItemsPerPage;
            // MeetingID is the only 64-bit number in this request, so identifiers above
            // 2,147,483,647 fit here but would not fit the int fields.
            mobileGetMeetingListingInput.MeetingID = MeetingID;
            return mobileGetMeetingListingInput;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                // String inequality compares characters, so assigning the same key text again
                // sends no notifications and leaves the field as it is.
                if (_InternalKey != value) {
                    ReportPropertyChanging("InternalKey");
                    // False marks the key as non-nullable. A null value makes Entity Framework
                    // throw a ConstraintException after ReportPropertyChanging has run but before
                    // _InternalKey changes.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Only the InternalKey setter writes this field, so each change to the key is bracketed by
        /// the two notifications.
        /// </summary>
        private global::System.String _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
                    ReportPropertyChanging("NavigationKey");
                    // True lets null through, so NavigationKey can be cleared, and clearing it is
                    // reported like any other change.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> IsStaffMember {
            get {
                return _IsStaffMember;
            }
            set {
                // The comparison is lifted over Nullable<bool>: null to false counts as a change,
                // null to null does not. So the factory's first assignment of false to a new
                // object still sends both notifications.
                if (_IsStaffMember != value) {
                    ReportPropertyChanging("IsStaffMember");
                    // This nullable overload of SetValidValue takes no nullability flag. Null is
                    // stored here, though the factory never passes it.
                    _IsStaffMember = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsStaffMember");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsStaffMember;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> IsMember {
            get {
                return _IsMember;
            }
            set {
                // IsMember follows the same rule as IsStaffMember. The two flags are independent,
                // and no combination of them is rejected.
                if (_IsMember != value) {
                    ReportPropertyChanging("IsMember");
                    _IsMember = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsMember");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsMember;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> FromMonth {
            get {
                return _FromMonth;
            }
            set {
                // Setting FromMonth to 5 when it already holds 5 skips both notifications. Setting
                // it from 5 to null reports the change and stores null.
                if (_FromMonth != value) {
                    ReportPropertyChanging("FromMonth");
                    _FromMonth = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FromMonth");
                }
            }
        }
        private Nullable<global::System.Int32> _FromMonth;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> ToMonth {
            get {
                return _ToMonth;
            }
            set {
                // ToMonth is compared and stored on its own, so it may be set lower than FromMonth
                // without any error.
                if (_ToMonth != value) {
                    ReportPropertyChanging("ToMonth");
                    _ToMonth = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ToMonth");
                }
            }
        }
        private Nullable<global::System.Int32> _ToMonth;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrgID {
            get {
                return _OrgID;
            }
            set {
                if (_OrgID != value) {
                    ReportPropertyChanging("OrgID");
                    // Passing true lets null through. OrgID, OrgUnitID, MasterCustomerId and
                    // QualifiedRateStructures all store null rather than rejecting it.
                    _OrgID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgID");
                }
            }
        }
        private global::System.String _OrgID;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrgUnitID {
            get {
                return _OrgUnitID;
            }
            set {
                if (_OrgUnitID != value) {
                    ReportPropertyChanging("OrgUnitID");
                    // OrgUnitID is stored separately from OrgID. Setting one never changes or
                    // checks the other.
                    _OrgUnitID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgUnitID");
                }
            }
        }
        private global::System.String _OrgUnitID;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MasterCustomerId {
            get {
                return _MasterCustomerId;
            }
            set {
                if (_MasterCustomerId != value) {
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> SubCustomerId {
            get {
                return _SubCustomerId;
            }
            set {
                // In the int? comparison 0 and null are different values, so assigning 0 to an
                // unset SubCustomerId is reported as a change.
                if (_SubCustomerId != value) {
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String QualifiedRateStructures {
            get {
                return _QualifiedRateStructures;
            }
            set {
                if (_QualifiedRateStructures != value) {
                    ReportPropertyChanging("QualifiedRateStructures");
                    // The whole string is stored as one value; nothing here splits or parses its
                    // contents.
                    _QualifiedRateStructures = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QualifiedRateStructures");
                }
            }
        }
        private global::System.String _QualifiedRateStructures;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> StartIndex {
            get {
                return _StartIndex;
            }
            set {
                // An unchanged StartIndex produces no events, so setting the same page offset
                // twice is silent.
                if (_StartIndex != value) {
                    ReportPropertyChanging("StartIndex");
                    _StartIndex = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                }
            }
        }
        private Nullable<global::System.Int32> _StartIndex;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> ItemsPerPage {
            get {
                return _ItemsPerPage;
            }
            set {
                // ItemsPerPage accepts any int or null, including 0. Any meaning given to such
                // values lies outside this class.
                if (_ItemsPerPage != value) {
                    ReportPropertyChanging("ItemsPerPage");
                    _ItemsPerPage = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ItemsPerPage");
                }
            }
        }
        private Nullable<global::System.Int32> _ItemsPerPage;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int64> MeetingID {
            get {
                return _MeetingID;
            }
            set {
                // The factory passes a long, which is wrapped implicitly into Nullable<long>
                // before this comparison.
                if (_MeetingID != value) {
                    ReportPropertyChanging("MeetingID");
                    _MeetingID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingID");
                }
            }
        }
        private Nullable<global::System.Int64> _MeetingID;
    }
}

/*
 * Carries the parameters of a meeting session list request as an Entity Framework entity keyed by
 * the string InternalKey. Its other fields are optional flags, paging numbers, a meeting
 * identifier, customer identifiers, a rate structure string and two dates. The static factory
 * takes every value as a non-nullable type and assigns it through the matching property. So a
 * factory-built object holds values in all non-string fields, and construction fails if the key is
 * null. Each setter compares the new value with the stored one and returns early when they are
 * equal. Otherwise it reports the coming change, stores the value through
 * StructuralObject.SetValidValue, and reports the completed change.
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetMeetingSessionListInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileGetMeetingSessionListInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        /// <summary>
        /// Create a new MobileGetMeetingSessionListInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ItemsPerPage">Initial value of the ItemsPerPage property.</param>
        /// <param name="IsMember">Initial value of the IsMember property.</param>
        /// <param name="IsStaffMember">Initial value of the IsStaffMember property.</param>
        /// <param name="StartIndex">Initial value of the StartIndex property.</param>
        /// <param name="MeetingID">Initial value of the MeetingID property.</param>
        /// <param name="LastAccessDate">Initial value of the LastAccessDate property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="QualifiedRateStructure">Initial value of the QualifiedRateStructure property.</param>
        /// <param name="SessionDate">Initial value of the SessionDate property.</param>
        public static MobileGetMeetingSessionListInput CreateMobileGetMeetingSessionListInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 ItemsPerPage, global::System.Boolean IsMember, global::System.Boolean IsStaffMember, global::System.Int32 StartIndex, global::System.Int64 MeetingID, global::System.DateTime LastAccessDate, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String QualifiedRateStructure, global::System.DateTime SessionDate) {
            // InternalKey is assigned before anything else, so a null key throws at once and no
            // partly filled object is returned.
            MobileGetMeetingSessionListInput mobileGetMeetingSessionListInput = new MobileGetMeetingSessionListInput();
            mobileGetMeetingSessionListInput.InternalKey = InternalKey;
            mobileGetMeetingSessionListInput.NavigationKey = NavigationKey;
            // The order differs from the listing request's factory. Callers pass arguments by
            // position, so a swapped int or bool would compile and be stored silently.
            mobileGetMeetingSessionListInput.ItemsPerPage = ItemsPerPage;
            mobileGetMeetingSessionListInput.IsMember = IsMember;
            mobileGetMeetingSessionListInput.IsStaffMember = IsStaffMember;
            mobileGetMeetingSessionListInput.StartIndex = StartIndex;
            mobileGetMeetingSessionListInput.MeetingID = MeetingID;
            // Both dates are required DateTime arguments, so whatever value the caller passes,
            // including default(DateTime), is stored as is.
            mobileGetMeetingSessionListInput.LastAccessDate = LastAccessDate;
            mobileGetMeetingSessionListInput.MasterCustomerId = MasterCustomerId;
            mobileGetMeetingSessionListInput.SubCustomerId = SubCustomerId;
            // This property is named QualifiedRateStructure, in the singular, so code shared with
            // the listing request must use this name here.
            mobileGetMeetingSessionListInput.QualifiedRateStructure = QualifiedRateStructure;
            mobileGetMeetingSessionListInput.SessionDate = SessionDate;
            return mobileGetMeetingSessionListInput;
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
                // String inequality compares characters, so assigning identical key text sends no
                // notifications.
                if (_InternalKey != value) {
                    ReportPropertyChanging("InternalKey");
                    // False makes Entity Framework reject null with a ConstraintException. This
                    // happens after ReportPropertyChanging but before _InternalKey is written.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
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
                    // True allows null, so NavigationKey can be cleared and the change is
                    // reported.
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
        public Nullable<global::System.Int32> ItemsPerPage {
            get {
                return _ItemsPerPage;
            }
            set {
                // Nullable<int> comparison: 0 and null differ, so setting 0 on a new object is
                // reported. Setting 10 when 10 is stored is not.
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
        public Nullable<global::System.Boolean> IsMember {
            get {
                return _IsMember;
            }
            set {
                // The flag comparison is lifted over Nullable<bool>, so going from null to false
                // counts as a change.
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
        public Nullable<global::System.Boolean> IsStaffMember {
            get {
                return _IsStaffMember;
            }
            set {
                if (_IsStaffMember != value) {
                    ReportPropertyChanging("IsStaffMember");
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
        public Nullable<global::System.Int32> StartIndex {
            get {
                return _StartIndex;
            }
            set {
                // StartIndex is stored without any range check against ItemsPerPage or anything
                // else.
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
        public Nullable<global::System.Int64> MeetingID {
            get {
                return _MeetingID;
            }
            set {
                // MeetingID is a Nullable<long>, so values beyond the int range are kept intact.
                if (_MeetingID != value) {
                    ReportPropertyChanging("MeetingID");
                    _MeetingID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingID");
                }
            }
        }
        private Nullable<global::System.Int64> _MeetingID;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> LastAccessDate {
            get {
                return _LastAccessDate;
            }
            set {
                // DateTime equality compares ticks and ignores Kind. So assigning the same instant
                // marked Utc instead of Local counts as no change, and the stored Kind stays as it
                // was.
                if (_LastAccessDate != value) {
                    ReportPropertyChanging("LastAccessDate");
                    _LastAccessDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LastAccessDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _LastAccessDate;
        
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
                // Strings compare by content, so an equal MasterCustomerId is neither stored nor
                // reported again.
                if (_MasterCustomerId != value) {
                    ReportPropertyChanging("MasterCustomerId");
                    // True permits null, so MasterCustomerId can be cleared even though the
                    // factory always passes a string argument.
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
                // SubCustomerId is checked independently of MasterCustomerId. Setting one never
                // changes or validates the other.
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
        public global::System.String QualifiedRateStructure {
            get {
                return _QualifiedRateStructure;
            }
            set {
                if (_QualifiedRateStructure != value) {
                    ReportPropertyChanging("QualifiedRateStructure");
                    // True lets null through; the whole string is stored with no parsing of its
                    // content.
                    _QualifiedRateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QualifiedRateStructure");
                }
            }
        }
        private global::System.String _QualifiedRateStructure;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> SessionDate {
            get {
                return _SessionDate;
            }
            set {
                // SessionDate follows the same rule as LastAccessDate: equal ticks count as
                // unchanged whatever their Kind. No ordering between the two dates is enforced.
                if (_SessionDate != value) {
                    ReportPropertyChanging("SessionDate");
                    _SessionDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SessionDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _SessionDate;
    }
}

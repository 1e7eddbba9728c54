/*
 * Carries the request for a meeting's session dates: the InternalKey entity key, an optional
 * NavigationKey and the meeting's product id as a nullable 64-bit number. The factory passes each
 * value through its setter, and every setter checks for a change, runs the partial Changing hook,
 * reports, validates, stores, reports again and runs the Changed hook, in that order.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel {
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMeetingSessionDatesInput")]
    public partial class GetMeetingSessionDatesInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        #region Factory Method
        /// <summary>
        /// Create a new GetMeetingSessionDatesInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MeetingProductId">Initial value of the MeetingProductId property.</param>
        public static GetMeetingSessionDatesInput CreateGetMeetingSessionDatesInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 MeetingProductId) {
            // MeetingProductId is taken as a non-nullable long, so instances from the factory
            // always carry a product id; a null id needs a later assignment to the property.
            GetMeetingSessionDatesInput getMeetingSessionDatesInput = new GetMeetingSessionDatesInput();
            // A null InternalKey throws here, before NavigationKey or MeetingProductId is set, and
            // no instance is returned.
            getMeetingSessionDatesInput.InternalKey = InternalKey;
            getMeetingSessionDatesInput.NavigationKey = NavigationKey;
            getMeetingSessionDatesInput.MeetingProductId = MeetingProductId;
            return getMeetingSessionDatesInput;
        }
        #endregion

        #region Primitive Properties
        /// <summary>
        /// There are no comments for Property InternalKey in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey {
            get {
                return _InternalKey;
            }
            set {
                // Ordinal comparison: reassigning an equal key calls no hooks and reports nothing.
                if (_InternalKey != value) {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // False marks the key as non-nullable, so null throws after the changing
                    // report and the field keeps its old value.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// There are no comments for Property NavigationKey in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                if (_NavigationKey != value) {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // True allows null, so an absent NavigationKey is stored as null without
                    // error.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// There are no comments for Property MeetingProductId in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> MeetingProductId {
            get {
                return _MeetingProductId;
            }
            set {
                // Lifted comparison: setting 0 after null raises both reports and both hooks,
                // since 0 and null are different values.
                if (_MeetingProductId != value) {
                    OnMeetingProductIdChanging(value);
                    ReportPropertyChanging("MeetingProductId");
                    // The nullable-value overload makes no null or range check; 0 or negative ids
                    // are stored as given.
                    _MeetingProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingProductId");
                    OnMeetingProductIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _MeetingProductId;
        partial void OnMeetingProductIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnMeetingProductIdChanged();

        #endregion
    }
}

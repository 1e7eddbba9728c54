/*
 * Carries the inputs of a meeting-agenda request (a key, a navigation key, a sub-customer number,
 * a meeting ID and a master customer ID) as an Entity Framework entity. Each setter ignores an
 * assignment equal to the stored value. Otherwise it calls the Changing hook, reports the change
 * to the base class before and after writing the field, and ends with the Changed hook.
 * InternalKey is the entity key and rejects null; the other properties accept it.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;

    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetMeetingAgendaInput")]
    [DataContractAttribute(IsReference=true)]
    [Serializable()]
    public partial class MobileGetMeetingAgendaInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        private string _InternalKey;

        private string _NavigationKey;

        private System.Nullable<int> _SubCustomerID;

        private System.Nullable<long> _MeetingID;

        private string _MasterCustomerID;

        /// <summary>
        /// The parameter order differs from the field order (SubCustomerID comes before MeetingID,
        /// and MasterCustomerID comes last), so positional callers must follow this signature. The
        /// int and long arguments leave SubCustomerID and MeetingID non-null.
        /// </summary>
        public static MobileGetMeetingAgendaInput CreateMobileGetMeetingAgendaInput(string InternalKey, string NavigationKey, int SubCustomerID, long MeetingID, string MasterCustomerID) {
            MobileGetMeetingAgendaInput mobileGetMeetingAgendaInput = new MobileGetMeetingAgendaInput();
            mobileGetMeetingAgendaInput.InternalKey = InternalKey;
            mobileGetMeetingAgendaInput.NavigationKey = NavigationKey;
            mobileGetMeetingAgendaInput.SubCustomerID = SubCustomerID;
            mobileGetMeetingAgendaInput.MeetingID = MeetingID;
            mobileGetMeetingAgendaInput.MasterCustomerID = MasterCustomerID;
            return mobileGetMeetingAgendaInput;
        }

        /// <summary>
        /// Key property: the false flag passed to SetValidValue makes null over a non-null key
        /// throw a ConstraintException.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey {
            get {
                return this._InternalKey;
            }
            set {
                if ((this._InternalKey != value)) {
                    this.OnInternalKeyChanging(value);
                    this.ReportPropertyChanging("InternalKey");
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                    this.OnInternalKeyChanged();
                }
            }
        }

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string NavigationKey {
            get {
                return this._NavigationKey;
            }
            set {
                if ((this._NavigationKey != value)) {
                    this.OnNavigationKeyChanging(value);
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                    this.OnNavigationKeyChanged();
                }
            }
        }

        /// <summary>
        /// These names end in ID, while the exhibitor-detail input uses SubCustomerId and
        /// MasterCustomerId; data-contract member names follow the property names, so the two
        /// spellings serialize differently.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.Nullable<int> SubCustomerID {
            get {
                return this._SubCustomerID;
            }
            set {
                // Nullable comparison: 3 over 3 does nothing, while null over 3 fires both reports
                // and both hooks.
                if ((this._SubCustomerID != value)) {
                    this.OnSubCustomerIDChanging(value);
                    this.ReportPropertyChanging("SubCustomerID");
                    this._SubCustomerID = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerID");
                    this.OnSubCustomerIDChanged();
                }
            }
        }

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public System.Nullable<long> MeetingID {
            get {
                return this._MeetingID;
            }
            set {
                if ((this._MeetingID != value)) {
                    this.OnMeetingIDChanging(value);
                    this.ReportPropertyChanging("MeetingID");
                    this._MeetingID = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("MeetingID");
                    this.OnMeetingIDChanged();
                }
            }
        }

        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string MasterCustomerID {
            get {
                return this._MasterCustomerID;
            }
            set {
                if ((this._MasterCustomerID != value)) {
                    this.OnMasterCustomerIDChanging(value);
                    this.ReportPropertyChanging("MasterCustomerID");
                    // Passing true lets null through, so an absent master customer is stored as
                    // null.
                    this._MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerID");
                    this.OnMasterCustomerIDChanged();
                }
            }
        }

        /// <summary>
        /// These hooks have no bodies here; another part of the partial class may implement them,
        /// and any left unimplemented are dropped from the setters.
        /// </summary>
        partial void OnInternalKeyChanging(string value);

        partial void OnInternalKeyChanged();

        partial void OnNavigationKeyChanging(string value);

        partial void OnNavigationKeyChanged();

        partial void OnSubCustomerIDChanging(global::System.Nullable<int> value);

        partial void OnSubCustomerIDChanged();

        partial void OnMeetingIDChanging(global::System.Nullable<long> value);

        partial void OnMeetingIDChanged();

        partial void OnMasterCustomerIDChanging(string value);

        partial void OnMasterCustomerIDChanged();
    }
}

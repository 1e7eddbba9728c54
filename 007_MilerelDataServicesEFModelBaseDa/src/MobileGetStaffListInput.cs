/*
 * Carries the input for a staff-list request as an entity: a required string key, an optional
 * navigation string and two optional string identifiers for an organization and an organization
 * unit. The factory assigns all four through their setters, and every setter skips equal strings,
 * reports the change around the write and validates with StructuralObject.SetValidValue, which
 * rejects null only for InternalKey.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel {
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetStaffListInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileGetStaffListInput : Milerel.DataServices.Common.Interfaces.BusinessEntity {
        /// <summary>
        /// Create a new MobileGetStaffListInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrgID">Initial value of the OrgID property.</param>
        /// <param name="OrgUnitID">Initial value of the OrgUnitID property.</param>
        public static MobileGetStaffListInput CreateMobileGetStaffListInput(string InternalKey, string NavigationKey, string OrgID, string OrgUnitID) {
            // The setters run in this order, so a null InternalKey throws before the other three
            // values are stored.
            MobileGetStaffListInput mobileGetStaffListInput = new MobileGetStaffListInput();
            mobileGetStaffListInput.InternalKey = InternalKey;
            mobileGetStaffListInput.NavigationKey = NavigationKey;
            // OrgID and OrgUnitID are separate strings; nothing here checks that the unit belongs
            // to the organization, or that either one is non-empty.
            mobileGetStaffListInput.OrgID = OrgID;
            mobileGetStaffListInput.OrgUnitID = OrgUnitID;
            return mobileGetStaffListInput;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey {
            get {
                return this._InternalKey;
            }
            set {
                if ((this._InternalKey != value)) {
                    this.ReportPropertyChanging("InternalKey");
                    // False as the flag makes SetValidValue throw on null, matching the
                    // IsNullable=false declaration on the key.
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string NavigationKey {
            get {
                return this._NavigationKey;
            }
            set {
                if ((this._NavigationKey != value)) {
                    this.ReportPropertyChanging("NavigationKey");
                    // True as the flag accepts null, so NavigationKey may be cleared.
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string OrgID {
            get {
                return this._OrgID;
            }
            set {
                if ((this._OrgID != value)) {
                    this.ReportPropertyChanging("OrgID");
                    // Null is accepted; an empty string is stored as it is and still counts as a
                    // change from null.
                    this._OrgID = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrgID");
                }
            }
        }
        private string _OrgID;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string OrgUnitID {
            get {
                return this._OrgUnitID;
            }
            set {
                if ((this._OrgUnitID != value)) {
                    this.ReportPropertyChanging("OrgUnitID");
                    this._OrgUnitID = StructuralObject.SetValidValue(value, true);
                    // Same rule as OrgID: null or any string is stored, and only a different value
                    // raises notifications.
                    this.ReportPropertyChanged("OrgUnitID");
                }
            }
        }
        private string _OrgUnitID;
    }
}

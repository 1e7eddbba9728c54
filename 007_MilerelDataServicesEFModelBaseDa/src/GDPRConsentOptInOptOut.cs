/*
 * Defines an Entity Framework entity for one consent opt-in/opt-out record: ten scalar columns
 * keyed by the string ApplicationGdprMasterConsentOptInOptOutId, with every other column nullable.
 * Every setter follows the same steps: equality check, partial Changing hook,
 * ReportPropertyChanging, validated store, ReportPropertyChanged, then the partial Changed hook.
 * As a result, change tracking only hears of real changes. The factory assigns all ten values
 * through those setters, so a freshly created record already has each property set, including both
 * dates, the sub-customer number and the flag.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Schema;
using System.Xml.Serialization;
using Milerel.DataServices.EF.Model.Base.DataModel;

namespace Milerel.DataServices.EF.Model.Base.DataModel {
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GDPRConsentOptInOptOut")]
    [DataContractAttribute(IsReference=true)]
    public partial class GDPRConsentOptInOptOut : global::Milerel.DataServices.Common.Interfaces.BusinessEntity {
        
        #region Factory Method
        
        /// <summary>
        /// Create a new GDPRConsentOptInOptOut object.
        /// </summary>
        /// <param name="EntityGUID">Initial value of the EntityGUID property.</param>
        /// <param name="ApplicationGdprMasterConsentOptInOptOutId">Initial value of the ApplicationGdprMasterConsentOptInOptOutId property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="DataCategoryString">Initial value of the DataCategoryString property.</param>
        /// <param name="OptInDate">Initial value of the OptInDate property.</param>
        /// <param name="OptOutDate">Initial value of the OptOutDate property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="OptInOptOutFlag">Initial value of the OptInOptOutFlag property.</param>
        public static GDPRConsentOptInOptOut CreateGDPRConsentOptInOptOut(global::System.String EntityGUID, global::System.String ApplicationGdprMasterConsentOptInOptOutId, global::System.String AddedBy, global::System.String ChangedBy, global::System.String MasterCustomerId, global::System.String DataCategoryString, global::System.DateTime OptInDate, global::System.DateTime OptOutDate, global::System.Int32 SubCustomerId, global::System.Boolean OptInOptOutFlag) {
            // The DateTime, Int32 and Boolean arguments convert implicitly to the nullable
            // property types, so an object made here never has a null date, SubCustomerId or flag;
            // the setters must be used afterwards to clear them.
            GDPRConsentOptInOptOut gDPRConsentOptInOptOut = new GDPRConsentOptInOptOut();
            // EntityGUID is assigned before the key, so a null key argument throws only after
            // EntityGUID has been set on the object that is then never returned.
            gDPRConsentOptInOptOut.EntityGUID = EntityGUID;
            // This is the one property stored with SetValidValue(value, false), so passing null
            // here throws a ConstraintException and the factory does not return.
            gDPRConsentOptInOptOut.ApplicationGdprMasterConsentOptInOptOutId = ApplicationGdprMasterConsentOptInOptOutId;
            gDPRConsentOptInOptOut.AddedBy = AddedBy;
            gDPRConsentOptInOptOut.ChangedBy = ChangedBy;
            gDPRConsentOptInOptOut.MasterCustomerId = MasterCustomerId;
            gDPRConsentOptInOptOut.DataCategoryString = DataCategoryString;
            // Both dates are required parameters, so a caller with only one meaningful date must
            // still pass some DateTime for the other and reset it to null afterwards through the
            // setter if it should be empty.
            gDPRConsentOptInOptOut.OptInDate = OptInDate;
            gDPRConsentOptInOptOut.OptOutDate = OptOutDate;
            gDPRConsentOptInOptOut.SubCustomerId = SubCustomerId;
            // The flag is set last, so its hooks run with every other property already populated.
            gDPRConsentOptInOptOut.OptInOptOutFlag = OptInOptOutFlag;
            return gDPRConsentOptInOptOut;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EntityGUID {
            get {
                return _EntityGUID;
            }
            set {
                // Unchanged values return early, so the tracker is never told about an assignment
                // that changes nothing.
                if (_EntityGUID != value) {
                    OnEntityGUIDChanging(value);
                    ReportPropertyChanging("EntityGUID");
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                    OnEntityGUIDChanged();
                }
            }
        }
        /// <summary>
        /// Backing field read directly by the getter; writing it directly would bypass
        /// ReportPropertyChanging and ReportPropertyChanged, so the tracker would not see the
        /// change.
        /// </summary>
        private global::System.String _EntityGUID;
        partial void OnEntityGUIDChanging(global::System.String value);
        partial void OnEntityGUIDChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String ApplicationGdprMasterConsentOptInOptOutId {
            get {
                return _ApplicationGdprMasterConsentOptInOptOutId;
            }
            set {
                if (_ApplicationGdprMasterConsentOptInOptOutId != value) {
                    OnApplicationGdprMasterConsentOptInOptOutIdChanging(value);
                    ReportPropertyChanging("ApplicationGdprMasterConsentOptInOptOutId");
                    // The false argument rejects null with a ConstraintException, keeping the
                    // entity key present as IsNullable=false declares.
                    _ApplicationGdprMasterConsentOptInOptOutId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("ApplicationGdprMasterConsentOptInOptOutId");
                    OnApplicationGdprMasterConsentOptInOptOutIdChanged();
                }
            }
        }
        /// <summary>
        /// Backing field of the key; it starts null, which the setter itself would refuse, so an
        /// instance made with new rather than the factory has no valid key until one is assigned.
        /// </summary>
        private global::System.String _ApplicationGdprMasterConsentOptInOptOutId;
        partial void OnApplicationGdprMasterConsentOptInOptOutIdChanging(global::System.String value);
        partial void OnApplicationGdprMasterConsentOptInOptOutIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AddedBy {
            get {
                return _AddedBy;
            }
            set {
                if (_AddedBy != value) {
                    OnAddedByChanging(value);
                    // The name string passed to ReportPropertyChanging and ReportPropertyChanged
                    // has to match the property name declared in the model, since the tracker
                    // identifies the member by that string.
                    ReportPropertyChanging("AddedBy");
                    _AddedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                    OnAddedByChanged();
                }
            }
        }
        private global::System.String _AddedBy;
        /// <summary>
        /// The Changing hook runs before ReportPropertyChanging, so an implementation that throws
        /// leaves both the field and the tracker untouched.
        /// </summary>
        partial void OnAddedByChanging(global::System.String value);
        partial void OnAddedByChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ChangedBy {
            get {
                return _ChangedBy;
            }
            set {
                if (_ChangedBy != value) {
                    OnChangedByChanging(value);
                    ReportPropertyChanging("ChangedBy");
                    // Same nullable-string path as AddedBy; nothing in this class fills either
                    // value automatically, only callers or the factory do.
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                    OnChangedByChanged();
                }
            }
        }
        private global::System.String _ChangedBy;
        partial void OnChangedByChanging(global::System.String value);
        partial void OnChangedByChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId {
            get {
                return _MasterCustomerId;
            }
            set {
                if (_MasterCustomerId != value) {
                    // The Changing hook receives the incoming value while _MasterCustomerId still
                    // holds the old one, so an implementation can compare both.
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    // Stored as a nullable string, unlike SubCustomerId, which is an Int32?.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String DataCategoryString {
            get {
                return _DataCategoryString;
            }
            set {
                if (_DataCategoryString != value) {
                    OnDataCategoryStringChanging(value);
                    ReportPropertyChanging("DataCategoryString");
                    // Held as one free-form nullable string; nothing in this class parses or
                    // checks its contents.
                    _DataCategoryString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DataCategoryString");
                    OnDataCategoryStringChanged();
                }
            }
        }
        private global::System.String _DataCategoryString;
        partial void OnDataCategoryStringChanging(global::System.String value);
        partial void OnDataCategoryStringChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> OptInDate {
            get {
                return _OptInDate;
            }
            set {
                // Nullable comparison: null against a date counts as a change, while two nulls or
                // two equal dates count as no change.
                if (_OptInDate != value) {
                    OnOptInDateChanging(value);
                    ReportPropertyChanging("OptInDate");
                    // This overload takes a nullable value, so null is stored without error, and
                    // the date is not range-checked by this class.
                    _OptInDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OptInDate");
                    OnOptInDateChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _OptInDate;
        partial void OnOptInDateChanging(global::System.Nullable<global::System.DateTime> value);
        /// <summary>
        /// The Changed hook runs last, after ReportPropertyChanged, so it observes the newly stored
        /// value.
        /// </summary>
        partial void OnOptInDateChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> OptOutDate {
            get {
                return _OptOutDate;
            }
            set {
                // No check ties OptOutDate to OptInDate; either may be earlier, later, equal or
                // null independently.
                if (_OptOutDate != value) {
                    OnOptOutDateChanging(value);
                    ReportPropertyChanging("OptOutDate");
                    _OptOutDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OptOutDate");
                    OnOptOutDateChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _OptOutDate;
        partial void OnOptOutDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnOptOutDateChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerId {
            get {
                return _SubCustomerId;
            }
            set {
                if (_SubCustomerId != value) {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // Any Int32, including zero and negative numbers, is stored as given, and null
                    // is accepted.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> OptInOptOutFlag {
            get {
                return _OptInOptOutFlag;
            }
            set {
                // True, false and null are three distinct states under this comparison, so moving
                // from false to null reports a change.
                if (_OptInOptOutFlag != value) {
                    OnOptInOptOutFlagChanging(value);
                    ReportPropertyChanging("OptInOptOutFlag");
                    _OptInOptOutFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OptInOptOutFlag");
                    OnOptInOptOutFlagChanged();
                }
            }
        }
        /// <summary>
        /// Null by default; only the factory or the setter fills it.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _OptInOptOutFlag;
        partial void OnOptInOptOutFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnOptInOptOutFlagChanged();
        #endregion
    }
}

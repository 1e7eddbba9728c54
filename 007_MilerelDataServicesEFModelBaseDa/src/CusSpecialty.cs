// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CusSpecialty")]
    [Serializable()]
    [DataContract(IsReference=true)]
    public class CusSpecialty : Milerel.DataServices.Common.Interfaces.BusinessEntity {

        #region Factory Method
    
        /// <summary>
        /// Create a new CusSpecialty object.
        /// </summary>
        public static CusSpecialty CreateCusSpecialty(string EntityGUID, string MasterCustomerId, int SubCustomerId, string CustomerSpecialtyCodeString, string AddedBy, string ChangedBy, global::System.DateTime AddedOn, global::System.DateTime ChangedOn, string Comments, long ConcurrencyId, global::System.DateTime RecordedDate, string SpecialtyStatusCode) {
            // Holds one customer-specialty record as an Entity Framework entity keyed by
            // MasterCustomerId, SubCustomerId and CustomerSpecialtyCodeString, with audit,
            // comment, recorded-date, status and concurrency columns. CreateCusSpecialty creates
            // an empty instance and routes each argument through its property setter. Every setter
            // compares against the current field, brackets the write with ReportPropertyChanging
            // and ReportPropertyChanged, and validates the value with
            // StructuralObject.SetValidValue. Only the three key columns are declared
            // non-nullable; the rest accept null.
            CusSpecialty cusSpecialty = new CusSpecialty();
            // Each assignment goes through a setter, and a fresh instance holds null and 0, so
            // null strings and a SubCustomerId of 0 are skipped entirely. A null key therefore
            // gets past the factory without a ConstraintException.
            cusSpecialty.EntityGUID = EntityGUID;
            cusSpecialty.MasterCustomerId = MasterCustomerId;
            cusSpecialty.SubCustomerId = SubCustomerId;
            cusSpecialty.CustomerSpecialtyCodeString = CustomerSpecialtyCodeString;
            cusSpecialty.AddedBy = AddedBy;
            cusSpecialty.ChangedBy = ChangedBy;
            // AddedOn, ChangedOn and, below, RecordedDate receive plain DateTime arguments, so
            // after creation all three hold a value rather than null.
            cusSpecialty.AddedOn = AddedOn;
            cusSpecialty.ChangedOn = ChangedOn;
            cusSpecialty.Comments = Comments;
            // A long argument such as 5 is stored as a Nullable<long> holding 5; the factory
            // offers no way to leave ConcurrencyId null.
            cusSpecialty.ConcurrencyId = ConcurrencyId;
            cusSpecialty.RecordedDate = RecordedDate;
            cusSpecialty.SpecialtyStatusCode = SpecialtyStatusCode;
            return cusSpecialty;
        }
        #endregion
        #region Simple Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string EntityGUID {
            get {
                return _EntityGUID;
            }
            set {
                // An equal string, even from a different instance, skips both notifications
                // because string inequality compares content.
                if (_EntityGUID != value) {
                    ReportPropertyChanging("EntityGUID");
                    // Nullable column: true lets SetValidValue pass null through without throwing.
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                }
            }
        }
        /// <summary>
        /// Backing fields are written only by their setters in this class; assigning one directly
        /// would bypass the change notifications.
        /// </summary>
        private string _EntityGUID;
        private string _MasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public string MasterCustomerId {
            get {
                return _MasterCustomerId;
            }
            set {
                if (_MasterCustomerId != value) {
                    ReportPropertyChanging("MasterCustomerId");
                    // Key column: false makes SetValidValue throw a ConstraintException on null,
                    // after Changing has already been raised and before the field is written.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private int _SubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public int SubCustomerId {
            get {
                return _SubCustomerId;
            }
            set {
                // An int compares by value, so reassigning the current number raises nothing.
                if (_SubCustomerId != value) {
                    ReportPropertyChanging("SubCustomerId");
                    // The int overload has no nullability flag because an int can never be null.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private string _CustomerSpecialtyCodeString;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public string CustomerSpecialtyCodeString {
            get {
                return _CustomerSpecialtyCodeString;
            }
            set {
                // CustomerSpecialtyCodeString is the third key column, so a customer can hold
                // several specialty rows only under distinct codes.
                if (_CustomerSpecialtyCodeString != value) {
                    ReportPropertyChanging("CustomerSpecialtyCodeString");
                    // Null is rejected here just as for MasterCustomerId, except when the field is
                    // already null and the setter returns before validating.
                    _CustomerSpecialtyCodeString = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("CustomerSpecialtyCodeString");
                }
            }
        }
        private string _AddedBy;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string AddedBy {
            get {
                return _AddedBy;
            }
            set {
                if (_AddedBy != value) {
                    ReportPropertyChanging("AddedBy");
                    // Audit column declared nullable; this class never fills it, so callers must
                    // supply it.
                    _AddedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                }
            }
        }
        private string _ChangedBy;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string ChangedBy {
            get {
                return _ChangedBy;
            }
            set {
                if (_ChangedBy != value) {
                    ReportPropertyChanging("ChangedBy");
                    // ChangedBy is likewise left entirely to callers.
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                }
            }
        }
        private Nullable<global::System.DateTime> _AddedOn;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> AddedOn {
            get {
                return _AddedOn;
            }
            set {
                // Nullable comparison: a null against a set date counts as a change, so clearing
                // AddedOn raises both events once; null against null raises none.
                if (_AddedOn != value) {
                    ReportPropertyChanging("AddedOn");
                    _AddedOn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddedOn");
                }
            }
        }
        private Nullable<global::System.DateTime> _ChangedOn;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> ChangedOn {
            get {
                return _ChangedOn;
            }
            set {
                if (_ChangedOn != value) {
                    ReportPropertyChanging("ChangedOn");
                    // SetValidValue returns a Nullable<DateTime> unchanged.
                    _ChangedOn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChangedOn");
                }
            }
        }
        private string _Comments;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string Comments {
            get {
                return _Comments;
            }
            set {
                if (_Comments != value) {
                    ReportPropertyChanging("Comments");
                    // Comments is nullable and non-key, so any string including null is stored.
                    _Comments = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Comments");
                }
            }
        }
        private Nullable<long> _ConcurrencyId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<long> ConcurrencyId {
            get {
                return _ConcurrencyId;
            }
            set {
                // ConcurrencyId is not a key column and is not incremented anywhere in this class.
                if (_ConcurrencyId != value) {
                    ReportPropertyChanging("ConcurrencyId");
                    _ConcurrencyId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ConcurrencyId");
                }
            }
        }
        private Nullable<global::System.DateTime> _RecordedDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> RecordedDate {
            get {
                return _RecordedDate;
            }
            set {
                // RecordedDate is nullable and separate from the AddedOn and ChangedOn audit
                // stamps; setting it fires notifications like any other column.
                if (_RecordedDate != value) {
                    ReportPropertyChanging("RecordedDate");
                    _RecordedDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RecordedDate");
                }
            }
        }
        private string _SpecialtyStatusCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string SpecialtyStatusCode {
            get {
                return _SpecialtyStatusCode;
            }
            set {
                if (_SpecialtyStatusCode != value) {
                    ReportPropertyChanging("SpecialtyStatusCode");
                    // SpecialtyStatusCode is a non-key, nullable string, so null or any text is
                    // stored without further checks.
                    _SpecialtyStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SpecialtyStatusCode");
                }
            }
        }
        #endregion
    }
}

// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CusSpecialNeed")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class CusSpecialNeed : Milerel.DataServices.Common.Interfaces.BusinessEntity {
        #region Factory Method
    
        /// <summary>
        /// Create a new CusSpecialNeed object.
        /// </summary>
        public static CusSpecialNeed CreateCusSpecialNeed(string EntityGUID, string MasterCustomerId, int SubCustomerId, string Subsystem, string NeedCodeString, string NeedTypeCodeString, string AddedBy, string ChangedBy, global::System.DateTime AddedOn, global::System.DateTime ChangedOn, string Comments, long ConcurrencyId, string Description) {
            // Holds one special-need record as an Entity Framework entity keyed by five columns
            // (MasterCustomerId, SubCustomerId, Subsystem, NeedCodeString and NeedTypeCodeString),
            // with audit, comment, description and concurrency columns beside them.
            // CreateCusSpecialNeed builds a fresh instance and fills every column through the
            // public setters, so the same checks and change notifications apply as for any later
            // edit. Each setter skips an unchanged value, raises ReportPropertyChanging before
            // writing its backing field and ReportPropertyChanged after. It passes the value
            // through StructuralObject.SetValidValue, which for strings enforces the nullability
            // that the mapping attribute declares.
            CusSpecialNeed cusSpecialNeed = new CusSpecialNeed();
            // The new object's fields start at their defaults, so a setter whose argument equals
            // the default does nothing. Passing null here raises no notifications and skips
            // SetValidValue. The same holds for the key strings below: a null MasterCustomerId or
            // Subsystem is accepted and left null rather than rejected.
            cusSpecialNeed.EntityGUID = EntityGUID;
            cusSpecialNeed.MasterCustomerId = MasterCustomerId;
            // SubCustomerId starts at 0, so an argument of 0 leaves it untouched with no events.
            // An argument of 7 raises Changing, stores 7 and raises Changed.
            cusSpecialNeed.SubCustomerId = SubCustomerId;
            cusSpecialNeed.Subsystem = Subsystem;
            cusSpecialNeed.NeedCodeString = NeedCodeString;
            cusSpecialNeed.NeedTypeCodeString = NeedTypeCodeString;
            cusSpecialNeed.AddedBy = AddedBy;
            cusSpecialNeed.ChangedBy = ChangedBy;
            // The DateTime arguments convert implicitly to Nullable<DateTime>, so the factory
            // always stores a value in AddedOn and ChangedOn even though the properties themselves
            // allow null.
            cusSpecialNeed.AddedOn = AddedOn;
            cusSpecialNeed.ChangedOn = ChangedOn;
            cusSpecialNeed.Comments = Comments;
            // The long argument likewise becomes a non-null Nullable<long>; a caller that wants
            // ConcurrencyId left null has to set the property to null after creation.
            cusSpecialNeed.ConcurrencyId = ConcurrencyId;
            cusSpecialNeed.Description = Description;
            return cusSpecialNeed;
        }
        #endregion
        #region Simple Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string EntityGUID {
            get {
                return _EntityGUID;
            }
            set {
                // Strings compare by content here, so assigning an equal string held in a
                // different instance counts as no change and raises no notifications.
                if (_EntityGUID != value) {
                    // Changing is raised while the field still holds the old value and Changed
                    // once the new one is stored; swapping these around the assignment would hand
                    // listeners the wrong value.
                    ReportPropertyChanging("EntityGUID");
                    // The true argument marks the column nullable, so SetValidValue stores null as
                    // is; it applies only the null rule here.
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                }
            }
        }
        /// <summary>
        /// Backing fields are written only through their setters in this class; assigning one
        /// directly would bypass the change notifications.
        /// </summary>
        private string _EntityGUID;
        private string _MasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string MasterCustomerId {
            get {
                return _MasterCustomerId;
            }
            set {
                if (_MasterCustomerId != value) {
                    ReportPropertyChanging("MasterCustomerId");
                    // The false argument makes SetValidValue throw a ConstraintException for null.
                    // ReportPropertyChanging has already run by then, ReportPropertyChanged is not
                    // raised, and the field keeps its old value.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private int _SubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public int SubCustomerId {
            get {
                return _SubCustomerId;
            }
            set {
                if (_SubCustomerId != value) {
                    ReportPropertyChanging("SubCustomerId");
                    // The int overload takes no nullability flag, since an int can never be null.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private string _Subsystem;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string Subsystem {
            get {
                return _Subsystem;
            }
            set {
                if (_Subsystem != value) {
                    ReportPropertyChanging("Subsystem");
                    // Subsystem is the third of the five key columns and rejects null the same way
                    // MasterCustomerId does.
                    _Subsystem = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("Subsystem");
                }
            }
        }
        private string _NeedCodeString;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string NeedCodeString {
            get {
                return _NeedCodeString;
            }
            set {
                if (_NeedCodeString != value) {
                    ReportPropertyChanging("NeedCodeString");
                    // NeedCodeString is part of the composite key, so two records for the same
                    // customer and subsystem can differ only by need or need-type code.
                    _NeedCodeString = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("NeedCodeString");
                }
            }
        }
        private string _NeedTypeCodeString;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string NeedTypeCodeString {
            get {
                return _NeedTypeCodeString;
            }
            set {
                if (_NeedTypeCodeString != value) {
                    ReportPropertyChanging("NeedTypeCodeString");
                    // NeedTypeCodeString completes the five-part key; like the others it turns a
                    // null assignment into a ConstraintException, except when the field is already
                    // null.
                    _NeedTypeCodeString = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("NeedTypeCodeString");
                }
            }
        }
        private string _AddedBy;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string AddedBy {
            get {
                return _AddedBy;
            }
            set {
                if (_AddedBy != value) {
                    ReportPropertyChanging("AddedBy");
                    // Audit column declared nullable; nothing in this class fills it
                    // automatically, so callers supply the value.
                    _AddedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                }
            }
        }
        private string _ChangedBy;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string ChangedBy {
            get {
                return _ChangedBy;
            }
            set {
                if (_ChangedBy != value) {
                    ReportPropertyChanging("ChangedBy");
                    // ChangedBy is also left to the caller, both at creation and on later edits.
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                }
            }
        }
        private Nullable<global::System.DateTime> _AddedOn;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> AddedOn {
            get {
                return _AddedOn;
            }
            set {
                // Nullable comparison treats null and null as equal and a value against null as
                // different. Clearing a set AddedOn therefore raises both events, and clearing it
                // again raises none.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> ChangedOn {
            get {
                return _ChangedOn;
            }
            set {
                if (_ChangedOn != value) {
                    ReportPropertyChanging("ChangedOn");
                    // SetValidValue on a Nullable<DateTime> returns the value unchanged, null
                    // included.
                    _ChangedOn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChangedOn");
                }
            }
        }
        private string _Comments;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<long> ConcurrencyId {
            get {
                return _ConcurrencyId;
            }
            set {
                // ConcurrencyId is not a key and is handled like any other column; nothing in this
                // class increments it.
                if (_ConcurrencyId != value) {
                    ReportPropertyChanging("ConcurrencyId");
                    _ConcurrencyId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ConcurrencyId");
                }
            }
        }
        private string _Description;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string Description {
            get {
                return _Description;
            }
            set {
                if (_Description != value) {
                    ReportPropertyChanging("Description");
                    // Description, like Comments, accepts null.
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        #endregion

    }
}

/*
 * Defines two Entity Framework entity classes, CusDemographicList and CusEducation, whose
 * properties map to scalar columns of the conceptual model and are also exposed to WCF through
 * data contracts. Every property keeps the same pattern: a private backing field, a getter that
 * returns it, and a setter that does nothing when the value is unchanged, otherwise calls the base
 * class's ReportPropertyChanging, stores the value through StructuralObject.SetValidValue, then
 * calls ReportPropertyChanged. Each class has exactly one key property, a non-nullable long. A
 * static factory per class builds a new instance and sets every property through those same
 * setters.
 */
using System;
using System.Runtime.Serialization;
using System.ServiceModel;
using System.ComponentModel.DataAnnotations;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    /// <summary>
    /// Class for creating CusDemographicList object as DataContract, "CusDemographicList" is the Name of the EntitySet
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName = "Milerel.DataServices.EF.Model.OBNORA.DataModel", Name = "CusDemographicList")]
    public class CusDemographicList : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Primitive Properties
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private string _EntityGUID;
        /// <summary>
        /// EntityGUID is a nullable string that is not part of the key; DataMember includes it in
        /// WCF serialization and EdmScalarPropertyAttribute binds it to the model column of the
        /// same name. IsReference = true on the class contract makes DataContractSerializer write a
        /// shared instance once and refer back to it, so object graphs with repeated or cyclic
        /// references survive a round trip.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string EntityGUID
        {
            // The getter has no side effects: no lazy loading, no conversion, no notification,
            // just the stored field.
            get
            {
                return _EntityGUID;
            }
            set
            {
                // String inequality compares contents ordinally, so assigning an equal string (or
                // null over null) skips both notifications and leaves change tracking untouched.
                if (_EntityGUID != value)
                {
                    // The changing notice is raised while the field still holds the old value, so
                    // anything observing it can still read the value before the write.
                    ReportPropertyChanging("EntityGUID");
                    // With isNullable set to true, SetValidValue returns the string as given, null
                    // included; passing false instead would make a null assignment throw a
                    // ConstraintException.
                    _EntityGUID = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    // Raised only after the field holds the new value, so a handler reading
                    // EntityGUID here sees the updated string.
                    ReportPropertyChanged("EntityGUID");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private long _CustomerDemographicId;
        /// <summary>
        /// CustomerDemographicId is the only property of this class marked EntityKeyProperty =
        /// true, and IsNullable = false matches its non-nullable long type; an instance that never
        /// assigns it keeps the default 0.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public long CustomerDemographicId
        {
            get
            {
                return _CustomerDemographicId;
            }
            set
            {
                // For example, on a fresh instance the field is 0: assigning 0 raises nothing,
                // assigning 42 raises Changing, stores 42, then raises Changed.
                if (_CustomerDemographicId != value)
                {
                    ReportPropertyChanging("CustomerDemographicId");
                    // The long overload of SetValidValue has no null flag because a value type
                    // cannot be null; it returns the value unchanged.
                    _CustomerDemographicId = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerDemographicId");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private string _AddedBy;
        /// <summary>
        /// AddedBy follows the nullable string pattern of EntityGUID: null is accepted, and equal
        /// strings raise no notifications.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string AddedBy
        {
            get
            {
                return _AddedBy;
            }
            set
            {
                if (_AddedBy != value)
                {
                    ReportPropertyChanging("AddedBy");
                    _AddedBy = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private string _ChangedBy;
        /// <summary>
        /// ChangedBy is set independently of AddedBy; nothing here copies or compares one with the
        /// other.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ChangedBy
        {
            get
            {
                return _ChangedBy;
            }
            set
            {
                if (_ChangedBy != value)
                {
                    ReportPropertyChanging("ChangedBy");
                    _ChangedBy = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private Nullable<System.DateTime> _AddedOn;
        /// <summary>
        /// AddedOn is a Nullable&lt;DateTime&gt;, so the property can hold no value at all, unlike
        /// the DateTime the factory takes.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<System.DateTime> AddedOn
        {
            get
            {
                return _AddedOn;
            }
            set
            {
                // The lifted != on Nullable<DateTime> treats null and null as equal and null
                // against any date as different; for example, a null field assigned
                // DateTime.MinValue raises both notifications, while null assigned null raises
                // none.
                if (_AddedOn != value)
                {
                    ReportPropertyChanging("AddedOn");
                    // SetValidValue for a nullable DateTime returns the value as is; no range or
                    // time-zone adjustment is applied here.
                    _AddedOn = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddedOn");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private Nullable<System.DateTime> _ChangedOn;
        /// <summary>
        /// ChangedOn is stored exactly as assigned; the setter does not stamp it with the current
        /// time or relate it to AddedOn.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<System.DateTime> ChangedOn
        {
            get
            {
                return _ChangedOn;
            }
            set
            {
                // Two DateTime values compare equal on their ticks, so assigning the same instant
                // again raises no notifications.
                if (_ChangedOn != value)
                {
                    ReportPropertyChanging("ChangedOn");
                    _ChangedOn = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChangedOn");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private string _Comments;
        /// <summary>
        /// Comments is a nullable string; no length limit is checked in this setter.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Comments
        {
            get
            {
                return _Comments;
            }
            set
            {
                if (_Comments != value)
                {
                    ReportPropertyChanging("Comments");
                    _Comments = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Comments");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private Nullable<long> _ConcurrencyId;
        /// <summary>
        /// ConcurrencyId is a nullable long holding only what callers assign; the setter neither
        /// increments it nor checks it against anything beyond the equality guard.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<long> ConcurrencyId
        {
            get
            {
                return _ConcurrencyId;
            }
            set
            {
                // Setting ConcurrencyId from null to 0 counts as a change and raises both
                // notifications, because a lifted comparison with null is never equal.
                if (_ConcurrencyId != value)
                {
                    ReportPropertyChanging("ConcurrencyId");
                    _ConcurrencyId = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ConcurrencyId");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private string _DemographicCode;
        /// <summary>
        /// DemographicCode and DemographicSubcode are separate nullable strings; no rule here ties
        /// a subcode to a code.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string DemographicCode
        {
            get
            {
                return _DemographicCode;
            }
            set
            {
                // An empty string and null differ under this comparison, so replacing null with an
                // empty string does raise notifications.
                if (_DemographicCode != value)
                {
                    ReportPropertyChanging("DemographicCode");
                    _DemographicCode = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DemographicCode");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private string _DemographicSubcode;
        /// <summary>
        /// DemographicSubcode uses the same guard, notification order and SetValidValue call as
        /// DemographicCode.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string DemographicSubcode
        {
            get
            {
                return _DemographicSubcode;
            }
            set
            {
                if (_DemographicSubcode != value)
                {
                    ReportPropertyChanging("DemographicSubcode");
                    _DemographicSubcode = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DemographicSubcode");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private string _MasterCustomerId;
        /// <summary>
        /// MasterCustomerId is a nullable string here, not a key and not a navigation to another
        /// entity in this class.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private Nullable<int> _SubCustomerId;
        /// <summary>
        /// SubCustomerId is a Nullable&lt;int&gt;, narrower than the long used for the key; the
        /// factory's Int32 argument widens to it implicitly.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<int> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // The lifted comparison means changing SubCustomerId from 0 to null, or from null
                // to 0, is reported as a change.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private Nullable<System.DateTime> _UserD1;
        /// <summary>
        /// UserD1 is a Nullable&lt;DateTime&gt; stored as assigned, with the same notification
        /// behavior as AddedOn.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<System.DateTime> UserD1
        {
            get
            {
                return _UserD1;
            }
            set
            {
                if (_UserD1 != value)
                {
                    ReportPropertyChanging("UserD1");
                    _UserD1 = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserD1");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private Nullable<System.DateTime> _UserD2;
        /// <summary>
        /// UserD2 is independent of UserD1; neither setter reads the other field.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<System.DateTime> UserD2
        {
            get
            {
                return _UserD2;
            }
            set
            {
                if (_UserD2 != value)
                {
                    ReportPropertyChanging("UserD2");
                    _UserD2 = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserD2");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private Nullable<long> _UserN1;
        /// <summary>
        /// UserN1 is a Nullable&lt;long&gt;; the factory takes an Int64 for it, so instances built
        /// there never hold null.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<long> UserN1
        {
            get
            {
                return _UserN1;
            }
            set
            {
                // For example, a null field assigned 5 raises Changing and Changed, while a later
                // assignment of 5 raises nothing.
                if (_UserN1 != value)
                {
                    ReportPropertyChanging("UserN1");
                    _UserN1 = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserN1");
                }
            }
        }
    

        #endregion

        #region Factory Method
    
        /// <summary>
        /// Create a new CusDemographicList object
        /// </summary>
        public static CusDemographicList CreateCusDemographicList(string EntityGUID, long CustomerDemographicId, string AddedBy, string ChangedBy, DateTime AddedOn, DateTime ChangedOn, string Comments, long ConcurrencyId, string DemographicCode, string DemographicSubcode, string MasterCustomerId, Int32 SubCustomerId, DateTime UserD1, DateTime UserD2, Int64 UserN1)
        {
            // A new instance starts with every string and nullable field at null and the key at 0,
            // so only arguments that differ from those defaults raise notifications below.
            CusDemographicList cusDemographicList = new CusDemographicList();
            // Each assignment goes through the public setter, not the backing field, so the guard,
            // SetValidValue and the notification pair all run exactly as for any other caller.
            cusDemographicList.EntityGUID = EntityGUID;
            // The key is assigned like any other property; passing 0 leaves it at its default
            // without a notification.
            cusDemographicList.CustomerDemographicId = CustomerDemographicId;
            cusDemographicList.AddedBy = AddedBy;
            cusDemographicList.ChangedBy = ChangedBy;
            // The DateTime argument converts implicitly to Nullable<DateTime>, so after the
            // factory AddedOn always has a value; passing default(DateTime) stores
            // DateTime.MinValue, not null.
            cusDemographicList.AddedOn = AddedOn;
            // ChangedOn gets the value given without comparing it with AddedOn, so an earlier
            // ChangedOn is accepted.
            cusDemographicList.ChangedOn = ChangedOn;
            cusDemographicList.Comments = Comments;
            // The long argument widens to the nullable ConcurrencyId, which therefore always ends
            // up with a value here; a null one has to be set on the property afterwards.
            cusDemographicList.ConcurrencyId = ConcurrencyId;
            cusDemographicList.DemographicCode = DemographicCode;
            cusDemographicList.DemographicSubcode = DemographicSubcode;
            // A null MasterCustomerId is accepted because its setter passes true to SetValidValue.
            cusDemographicList.MasterCustomerId = MasterCustomerId;
            // The Int32 argument becomes a non-null Nullable<int>, so a caller wanting
            // SubCustomerId null must assign null after creation.
            cusDemographicList.SubCustomerId = SubCustomerId;
            // UserD1 and UserD2 likewise always receive a value from their non-nullable DateTime
            // arguments.
            cusDemographicList.UserD1 = UserD1;
            cusDemographicList.UserD2 = UserD2;
            // The Int64 argument makes UserN1 non-null, just as the long argument does for
            // ConcurrencyId.
            cusDemographicList.UserN1 = UserN1;
            // The instance is returned without being attached to any context; adding it to one is
            // left to the caller.
            return cusDemographicList;
        }
        #endregion
    }

    /// <summary>
    /// Class for creating CusEducation object as DataContract, "CusEducation" is the Name of the EntitySet
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName = "Milerel.DataServices.EF.Model.OBNORA.DataModel", Name = "CusEducation")]
    public class CusEducation : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Primitive Properties
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private string _EntityGUID;
        /// <summary>
        /// CusEducation repeats the EntityGUID pattern of CusDemographicList: nullable string, not
        /// a key, serialized as a data member.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string EntityGUID
        {
            get
            {
                return _EntityGUID;
            }
            set
            {
                // The ordinal string comparison means only a real change in content reaches the
                // notification calls.
                if (_EntityGUID != value)
                {
                    ReportPropertyChanging("EntityGUID");
                    // Null passes through SetValidValue because the nullable flag is true.
                    _EntityGUID = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private long _CustomerEducationId;
        /// <summary>
        /// CustomerEducationId is the key of CusEducation: the only property here with
        /// EntityKeyProperty = true, a non-nullable long defaulting to 0.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public long CustomerEducationId
        {
            get
            {
                return _CustomerEducationId;
            }
            set
            {
                // For example, changing the key from 0 to 7 raises Changing, stores 7, then raises
                // Changed; assigning 7 again raises nothing.
                if (_CustomerEducationId != value)
                {
                    ReportPropertyChanging("CustomerEducationId");
                    // The long overload of SetValidValue returns the value unchanged, with no null
                    // handling needed.
                    _CustomerEducationId = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerEducationId");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private string _AddedBy;
        /// <summary>
        /// AddedBy accepts null and raises notifications only when its text changes.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string AddedBy
        {
            get
            {
                return _AddedBy;
            }
            set
            {
                // Like every setter in this file, the old value is checked before any
                // notification, so a no-op assignment is silent.
                if (_AddedBy != value)
                {
                    ReportPropertyChanging("AddedBy");
                    _AddedBy = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private string _ChangedBy;
        /// <summary>
        /// ChangedBy is independent of AddedBy; neither is filled in automatically by this class.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ChangedBy
        {
            get
            {
                return _ChangedBy;
            }
            set
            {
                if (_ChangedBy != value)
                {
                    ReportPropertyChanging("ChangedBy");
                    _ChangedBy = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private Nullable<System.DateTime> _AddedOn;
        /// <summary>
        /// AddedOn here behaves as in CusDemographicList: nullable, stored as given, compared with
        /// lifted inequality.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<System.DateTime> AddedOn
        {
            get
            {
                return _AddedOn;
            }
            set
            {
                if (_AddedOn != value)
                {
                    ReportPropertyChanging("AddedOn");
                    _AddedOn = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddedOn");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private Nullable<System.DateTime> _BeginDate;
        /// <summary>
        /// BeginDate is a Nullable&lt;DateTime&gt;; the class enforces no order between it and
        /// EndDate, so an EndDate earlier than BeginDate is stored as is.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<System.DateTime> BeginDate
        {
            get
            {
                return _BeginDate;
            }
            set
            {
                // A null BeginDate assigned DateTime.MinValue counts as a change, since null never
                // equals a value under the lifted operator.
                if (_BeginDate != value)
                {
                    ReportPropertyChanging("BeginDate");
                    _BeginDate = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BeginDate");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private Nullable<System.DateTime> _ChangedOn;
        /// <summary>
        /// ChangedOn is not updated automatically when other properties change; it changes only
        /// when assigned.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<System.DateTime> ChangedOn
        {
            get
            {
                return _ChangedOn;
            }
            set
            {
                if (_ChangedOn != value)
                {
                    ReportPropertyChanging("ChangedOn");
                    _ChangedOn = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChangedOn");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private string _Comments;
        /// <summary>
        /// Comments is a nullable string; the setter applies no trimming or length check.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Comments
        {
            get
            {
                return _Comments;
            }
            set
            {
                if (_Comments != value)
                {
                    ReportPropertyChanging("Comments");
                    _Comments = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Comments");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private Nullable<long> _ConcurrencyId;
        /// <summary>
        /// ConcurrencyId is a nullable long set only by callers; this class does not increment or
        /// verify it.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<long> ConcurrencyId
        {
            get
            {
                return _ConcurrencyId;
            }
            set
            {
                // Moving ConcurrencyId between null and 0 is reported as a change in either
                // direction.
                if (_ConcurrencyId != value)
                {
                    ReportPropertyChanging("ConcurrencyId");
                    _ConcurrencyId = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ConcurrencyId");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private Nullable<System.DateTime> _EndDate;
        /// <summary>
        /// EndDate may stay null while BeginDate has a value, and vice versa; neither setter looks
        /// at the other field.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<System.DateTime> EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                if (_EndDate != value)
                {
                    ReportPropertyChanging("EndDate");
                    _EndDate = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private string _Institution;
        /// <summary>
        /// Institution and InstitutionName are two separate nullable strings; neither is derived
        /// from or checked against the other.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Institution
        {
            get
            {
                return _Institution;
            }
            set
            {
                if (_Institution != value)
                {
                    ReportPropertyChanging("Institution");
                    _Institution = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Institution");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private string _InstitutionName;
        /// <summary>
        /// InstitutionName uses the same nullable string path through SetValidValue as Institution.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string InstitutionName
        {
            get
            {
                return _InstitutionName;
            }
            set
            {
                if (_InstitutionName != value)
                {
                    ReportPropertyChanging("InstitutionName");
                    _InstitutionName = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("InstitutionName");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private string _MasterCustomerId;
        /// <summary>
        /// MasterCustomerId is a plain nullable string column here, not part of the key.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private string _ProgDegreeCode;
        /// <summary>
        /// ProgDegreeCode and ProgTypeCode are stored as given; no lookup or validation of the
        /// codes happens in this class.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ProgDegreeCode
        {
            get
            {
                return _ProgDegreeCode;
            }
            set
            {
                if (_ProgDegreeCode != value)
                {
                    ReportPropertyChanging("ProgDegreeCode");
                    _ProgDegreeCode = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgDegreeCode");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private string _ProgTypeCode;
        /// <summary>
        /// ProgTypeCode follows the same guard, notification order and SetValidValue call as
        /// ProgDegreeCode.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ProgTypeCode
        {
            get
            {
                return _ProgTypeCode;
            }
            set
            {
                if (_ProgTypeCode != value)
                {
                    ReportPropertyChanging("ProgTypeCode");
                    _ProgTypeCode = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgTypeCode");
                }
            }
        }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private Nullable<int> _SubCustomerId;
        /// <summary>
        /// SubCustomerId is a Nullable&lt;int&gt;; the factory's Int32 argument always gives it a
        /// value.
        /// </summary>
        [DataMember()]
        [System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<int> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // The lifted comparison makes null and 0 differ, so switching between them raises
                // both notifications.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
    
        #endregion

        #region Factory Method
    
        /// <summary>
        /// Create a new CusEducation object
        /// </summary>
        public static CusEducation CreateCusEducation(string EntityGUID, long CustomerEducationId, string AddedBy, string ChangedBy, DateTime AddedOn, DateTime BeginDate, DateTime ChangedOn, string Comments, long ConcurrencyId, DateTime EndDate, string Institution, string InstitutionName, string MasterCustomerId, string ProgDegreeCode, string ProgTypeCode, Int32 SubCustomerId)
        {
            // The fresh instance starts with nulls and a key of 0, so setters below raise
            // notifications only for arguments that differ from those defaults.
            CusEducation cusEducation = new CusEducation();
            // Assignments go through the public setters, so each one runs the equality guard,
            // SetValidValue and the notification pair.
            cusEducation.EntityGUID = EntityGUID;
            // The key is set through its setter; passing 0 leaves it unchanged and silent.
            cusEducation.CustomerEducationId = CustomerEducationId;
            cusEducation.AddedBy = AddedBy;
            cusEducation.ChangedBy = ChangedBy;
            // The DateTime arguments convert to non-null Nullable<DateTime> values, so AddedOn,
            // BeginDate, ChangedOn and EndDate always hold dates after the factory, with
            // default(DateTime) stored as DateTime.MinValue.
            cusEducation.AddedOn = AddedOn;
            // BeginDate is set before EndDate, but because neither setter reads the other, this
            // order carries no rule.
            cusEducation.BeginDate = BeginDate;
            cusEducation.ChangedOn = ChangedOn;
            cusEducation.Comments = Comments;
            // The long argument makes ConcurrencyId non-null; leaving it null requires assigning
            // null after creation.
            cusEducation.ConcurrencyId = ConcurrencyId;
            // EndDate is accepted even when it precedes BeginDate, since nothing here compares the
            // two.
            cusEducation.EndDate = EndDate;
            // Null strings are accepted for Institution, InstitutionName and the other string
            // arguments, as every string setter passes true to SetValidValue.
            cusEducation.Institution = Institution;
            cusEducation.InstitutionName = InstitutionName;
            cusEducation.MasterCustomerId = MasterCustomerId;
            cusEducation.ProgDegreeCode = ProgDegreeCode;
            cusEducation.ProgTypeCode = ProgTypeCode;
            // The Int32 argument converts to a non-null Nullable<int> for SubCustomerId.
            cusEducation.SubCustomerId = SubCustomerId;
            // The returned instance is detached; attaching it to a context and saving it are up to
            // the caller.
            return cusEducation;
        }
        #endregion
    }
    #endregion
    
}

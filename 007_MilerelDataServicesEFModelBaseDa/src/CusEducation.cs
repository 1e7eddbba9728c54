// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.
using System;
using System.Runtime.Serialization;
using System.ServiceModel;
using System.ComponentModel.DataAnnotations;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// Class for creating CusEducation object as DataContract, "CusEducation" is the Name of the EntitySet
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName = "Milerel.DataServices.EF.Model.Base.DataModel", Name = "CusEducation")]
    public class CusEducation : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Primitive Properties
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>

        private string _EntityGUID;
        /// <summary>
        /// The DataMember attribute sits on the property, not on the backing field above it. The
        /// DataContractSerializer therefore reads and writes this value through the getter and
        /// setter below. EntityGUID is a nullable string and is not part of the key.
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
                // String != compares the characters, not the instances. Assigning an equal string,
                // or null over null, returns here without any change report. Only a real change
                // reaches the three steps below.
                if (_EntityGUID != value)
                {
                    // This report comes before the field is written, so a handler of the changing
                    // notice can still read the old value. The matching changed report is made
                    // only after the assignment has run.
                    ReportPropertyChanging("EntityGUID");
                    // With isNullable set to true, SetValidValue accepts null and returns the
                    // string as given. Passing false instead would make a null value throw.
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
        /// CustomerEducationId is the only property marked as the entity key. It is also the only
        /// one declared not nullable, so it is a plain long that starts at 0 on a new object.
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
                // A new object already holds 0, so setting the key to 0 is skipped here and
                // reports nothing. Setting it to 42 passes the check and is reported.
                if (_CustomerEducationId != value)
                {
                    ReportPropertyChanging("CustomerEducationId");
                    // The long overload of SetValidValue takes no nullable flag, because a long
                    // can never be null.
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
        /// AddedBy and ChangedBy are plain nullable strings. The class sets them only from values
        /// it is given and never fills them from any user or clock of its own.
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
                // As with every string property here, replacing a value with null counts as a
                // change. For example, "admin" to null is reported, while null to null is not.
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
        /// AddedOn is a nullable DateTime, and a new object starts with null. The factory always
        /// replaces it with a real date, since its parameter is a non-nullable DateTime.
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
                // The lifted != treats null as unequal to any date and compares two dates by ticks
                // alone. A value that differs only in its DateTimeKind therefore counts as
                // unchanged and is not stored.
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
        /// BeginDate and EndDate are independent nullable dates. Neither setter looks at the other,
        /// so no ordering between them is enforced in this class.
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
        /// Comments is a free-text nullable string. No length limit is applied in this setter, and
        /// SetValidValue with true leaves the text unchanged.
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
        /// ConcurrencyId is a nullable long in the property, though the factory takes a plain long.
        /// An object built there always has a value here, while one built with new starts with
        /// null.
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
                // Null and 0 differ here, so moving from null to 0 is a change and is reported.
                // This is unlike the non-nullable key, where 0 matches the default.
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
        /// Institution and InstitutionName are two separate nullable strings. The code keeps no
        /// link between them, and each is compared and stored on its own.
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
        /// MasterCustomerId is a string, while SubCustomerId below is a nullable int. Neither is
        /// tied to another entity by any attribute in this class.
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
                // SubCustomerId starts as null, so an assigned 0 is unequal to it and is stored
                // and reported.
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
            // The implicit parameterless constructor leaves every field null, or 0 for the key,
            // before the assignments below. Each assignment then goes through its setter and makes
            // its change reports.
            CusEducation cusEducation = new CusEducation();
            cusEducation.EntityGUID = EntityGUID;
            // Only values that differ from those defaults trigger reports. An id of 0 or a null
            // string is skipped by the setter's equality check.
            cusEducation.CustomerEducationId = CustomerEducationId;
            cusEducation.AddedBy = AddedBy;
            cusEducation.ChangedBy = ChangedBy;
            // The DateTime argument converts implicitly to Nullable<DateTime>, so the factory
            // cannot leave a date null even though the property allows it. To get a null date, set
            // the property after creation.
            cusEducation.AddedOn = AddedOn;
            cusEducation.BeginDate = BeginDate;
            cusEducation.ChangedOn = ChangedOn;
            cusEducation.Comments = Comments;
            // The same implicit conversion applies to ConcurrencyId, and SubCustomerId below gets
            // an int turned into Nullable<int>. Passing 0 for either stores 0 rather than null and
            // is reported as a change.
            cusEducation.ConcurrencyId = ConcurrencyId;
            cusEducation.EndDate = EndDate;
            cusEducation.Institution = Institution;
            cusEducation.InstitutionName = InstitutionName;
            cusEducation.MasterCustomerId = MasterCustomerId;
            cusEducation.ProgDegreeCode = ProgDegreeCode;
            cusEducation.ProgTypeCode = ProgTypeCode;
            cusEducation.SubCustomerId = SubCustomerId;
            // The factory adds the object to no context or collection; the caller receives it and
            // decides where it goes.
            return cusEducation;
        }
        #endregion
    }
}

/*
 * Defines an Entity Framework entity with change tracking, a 64-bit numeric key, string fields,
 * and nullable date, number and flag fields. CreateCusRelatedDocument takes plain value types for
 * the nullable properties, so an instance it builds has all of them set to values rather than
 * null. Each setter compares old and new values with the string or lifted nullable inequality
 * operator. Only on a difference does it wrap the store in ReportPropertyChanging and
 * ReportPropertyChanged, so change tracking sees the old value before it is replaced.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// The Name and NamespaceName here bind the class to its conceptual model entity, so renaming
    /// one side without the other breaks the mapping.
    /// </summary>
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CusRelatedDocument")]
    [Serializable()]
    [DataContract(IsReference=true)]
    public class CusRelatedDocument : BusinessEntity
    {
        /// <summary>
        /// The non-nullable parameter types mean a caller cannot pass null for AddedOn, ChangedOn,
        /// ConcurrencyId, RelatedDocumentDate, RelatedDocumentYear, SubCustomerId or
        /// IsFileUploadRequired. Each value is wrapped into its Nullable property by implicit
        /// conversion. To leave one of them null, set the property to null after creation.
        /// </summary>
        public static CusRelatedDocument CreateCusRelatedDocument(global::System.String EntityGUID, global::System.Int64 CustomerRelatedDocumentId, global::System.String AddedBy, global::System.String ChangedBy, global::System.DateTime AddedOn, global::System.DateTime ChangedOn, global::System.Int64 ConcurrencyId, global::System.String MasterCustomerId, global::System.String RelatedDocumentCodeString, global::System.DateTime RelatedDocumentDate, global::System.String RelatedDocumentDescription, global::System.String RelatedDocumentPath, global::System.String RelatedDocumentSubcodeString, global::System.Int32 RelatedDocumentYear, global::System.Int32 SubCustomerId, global::System.Boolean IsFileUploadRequired, global::System.String RelatedDocumentComments)
        {
            // The new instance has key 0 and all other fields null. Each assignment below reports
            // a change unless its argument equals that starting value.
            CusRelatedDocument cusRelatedDocument = new CusRelatedDocument();
            cusRelatedDocument.EntityGUID = EntityGUID;
            // Passing 0 for the key matches the default, so no notices are raised. Passing 42
            // raises both notices and stores 42.
            cusRelatedDocument.CustomerRelatedDocumentId = CustomerRelatedDocumentId;
            cusRelatedDocument.AddedBy = AddedBy;
            cusRelatedDocument.ChangedBy = ChangedBy;
            cusRelatedDocument.AddedOn = AddedOn;
            cusRelatedDocument.ChangedOn = ChangedOn;
            // Because the parameter is a plain long, even 0 ends up stored. The setter sees null
            // != 0 as true and reports the change.
            cusRelatedDocument.ConcurrencyId = ConcurrencyId;
            cusRelatedDocument.MasterCustomerId = MasterCustomerId;
            cusRelatedDocument.RelatedDocumentCodeString = RelatedDocumentCodeString;
            cusRelatedDocument.RelatedDocumentDate = RelatedDocumentDate;
            cusRelatedDocument.RelatedDocumentDescription = RelatedDocumentDescription;
            cusRelatedDocument.RelatedDocumentPath = RelatedDocumentPath;
            cusRelatedDocument.RelatedDocumentSubcodeString = RelatedDocumentSubcodeString;
            cusRelatedDocument.RelatedDocumentYear = RelatedDocumentYear;
            cusRelatedDocument.SubCustomerId = SubCustomerId;
            cusRelatedDocument.IsFileUploadRequired = IsFileUploadRequired;
            cusRelatedDocument.RelatedDocumentComments = RelatedDocumentComments;
            return cusRelatedDocument;
        }
        
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String EntityGUID
        {
            get
            {
                return _EntityGUID;
            }
            set
            {
                if (_EntityGUID != value)
                {
                    ReportPropertyChanging("EntityGUID");
                    _EntityGUID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EntityGUID");
                }
            }
        }
        private global::System.String _EntityGUID;


        /// <summary>
        /// The entity key is a non-nullable 64-bit integer. It has no null state, and a new object
        /// holds 0 until it is assigned.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.Int64 CustomerRelatedDocumentId
        {
            get
            {
                return _CustomerRelatedDocumentId;
            }
            set
            {
                if (_CustomerRelatedDocumentId != value)
                {
                    ReportPropertyChanging("CustomerRelatedDocumentId");
                    // The Int64 overload of SetValidValue takes no nullable flag, because a plain
                    // long cannot be null.
                    _CustomerRelatedDocumentId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerRelatedDocumentId");
                }
            }
        }
        private global::System.Int64 _CustomerRelatedDocumentId;


        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String AddedBy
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
                    _AddedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                }
            }
        }
        private global::System.String _AddedBy;


        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ChangedBy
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
                    _ChangedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                }
            }
        }
        private global::System.String _ChangedBy;


        /// <summary>
        /// Nullable comparison is lifted: null against a value counts as different, and null
        /// against null counts as equal, so only real changes are reported.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.DateTime> AddedOn
        {
            get
            {
                return _AddedOn;
            }
            set
            {
                // DateTime equality compares ticks and ignores Kind. A UTC value and a local value
                // with the same ticks are therefore treated as equal, and the setter skips them.
                if (_AddedOn != value)
                {
                    ReportPropertyChanging("AddedOn");
                    // The Nullable overload stores null as given and applies no range check to the
                    // date.
                    _AddedOn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddedOn");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _AddedOn;


        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.DateTime> ChangedOn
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
                    _ChangedOn = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChangedOn");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _ChangedOn;


        /// <summary>
        /// Nothing in this class changes ConcurrencyId on save; it keeps whatever value the caller
        /// last assigned.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int64> ConcurrencyId
        {
            get
            {
                return _ConcurrencyId;
            }
            set
            {
                if (_ConcurrencyId != value)
                {
                    ReportPropertyChanging("ConcurrencyId");
                    _ConcurrencyId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ConcurrencyId");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ConcurrencyId;


        /// <summary>
        /// The owning customer is held as plain text. This class has no navigation property, so no
        /// related entity is loaded or checked.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String MasterCustomerId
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
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;


        /// <summary>
        /// The code and subcode strings are stored as given, and no lookup ties them together here.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String RelatedDocumentCodeString
        {
            get
            {
                return _RelatedDocumentCodeString;
            }
            set
            {
                if (_RelatedDocumentCodeString != value)
                {
                    ReportPropertyChanging("RelatedDocumentCodeString");
                    _RelatedDocumentCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RelatedDocumentCodeString");
                }
            }
        }
        private global::System.String _RelatedDocumentCodeString;


        /// <summary>
        /// RelatedDocumentDate and RelatedDocumentYear are independent. A date in one year
        /// alongside a different RelatedDocumentYear is accepted without complaint.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.DateTime> RelatedDocumentDate
        {
            get
            {
                return _RelatedDocumentDate;
            }
            set
            {
                if (_RelatedDocumentDate != value)
                {
                    ReportPropertyChanging("RelatedDocumentDate");
                    _RelatedDocumentDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RelatedDocumentDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _RelatedDocumentDate;


        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String RelatedDocumentDescription
        {
            get
            {
                return _RelatedDocumentDescription;
            }
            set
            {
                if (_RelatedDocumentDescription != value)
                {
                    ReportPropertyChanging("RelatedDocumentDescription");
                    _RelatedDocumentDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RelatedDocumentDescription");
                }
            }
        }
        private global::System.String _RelatedDocumentDescription;


        /// <summary>
        /// RelatedDocumentPath is plain text. The setter does not check its format or whether
        /// anything exists at that path.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String RelatedDocumentPath
        {
            get
            {
                return _RelatedDocumentPath;
            }
            set
            {
                if (_RelatedDocumentPath != value)
                {
                    ReportPropertyChanging("RelatedDocumentPath");
                    _RelatedDocumentPath = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RelatedDocumentPath");
                }
            }
        }
        private global::System.String _RelatedDocumentPath;


        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String RelatedDocumentSubcodeString
        {
            get
            {
                return _RelatedDocumentSubcodeString;
            }
            set
            {
                if (_RelatedDocumentSubcodeString != value)
                {
                    ReportPropertyChanging("RelatedDocumentSubcodeString");
                    _RelatedDocumentSubcodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RelatedDocumentSubcodeString");
                }
            }
        }
        private global::System.String _RelatedDocumentSubcodeString;


        /// <summary>
        /// No range is enforced, so 0 or a negative year is stored as given.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int32> RelatedDocumentYear
        {
            get
            {
                return _RelatedDocumentYear;
            }
            set
            {
                if (_RelatedDocumentYear != value)
                {
                    ReportPropertyChanging("RelatedDocumentYear");
                    _RelatedDocumentYear = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RelatedDocumentYear");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _RelatedDocumentYear;


        /// <summary>
        /// SubCustomerId is a nullable integer, while MasterCustomerId is a string. A pair of them
        /// is accepted without any check that they belong together.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerId;


        /// <summary>
        /// This flag has three states. Assigning false where the field is null counts as a change,
        /// because null != false is true.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> IsFileUploadRequired
        {
            get
            {
                return _IsFileUploadRequired;
            }
            set
            {
                if (_IsFileUploadRequired != value)
                {
                    ReportPropertyChanging("IsFileUploadRequired");
                    _IsFileUploadRequired = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsFileUploadRequired");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsFileUploadRequired;


        /// <summary>
        /// RelatedDocumentComments follows the same nullable-string path as the other text fields,
        /// and null is stored as given.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String RelatedDocumentComments
        {
            get
            {
                return _RelatedDocumentComments;
            }
            set
            {
                if (_RelatedDocumentComments != value)
                {
                    ReportPropertyChanging("RelatedDocumentComments");
                    _RelatedDocumentComments = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RelatedDocumentComments");
                }
            }
        }
        private global::System.String _RelatedDocumentComments;

    }
}

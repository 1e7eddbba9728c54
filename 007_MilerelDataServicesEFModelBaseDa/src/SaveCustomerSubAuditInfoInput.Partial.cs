/*
 * Defines an Entity Framework entity type with one required string key and ten optional scalar
 * fields, serialized as a data contract. The static factory creates an empty instance and assigns
 * each field through its public setter, so construction follows the same compare, notify and
 * validate path as any later edit. Each setter returns early when the new value equals the stored
 * one. Otherwise it calls ReportPropertyChanging, stores the value through
 * StructuralObject.SetValidValue, and then calls ReportPropertyChanged, always in that order,
 * around a private backing field.
 */
using System;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;


namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities


    #region SaveCustomerSubAuditInfoInput

    /// <summary>
    /// IsReference=true makes the data contract serializer keep object identity, so an instance
    /// reached twice in one graph is written once and restored as a shared reference. The
    /// EdmEntityType namespace and name tie this class to the conceptual model entry it maps to, so
    /// they must stay in step with that model.
    /// </summary>
    [SerializableAttribute()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="SaveCustomerSubAuditInfoInput")]
    public class SaveCustomerSubAuditInfoInput : BusinessEntity
    {

        #region Factory Method

        /// <summary>
        /// Create a new SaveCustomerSubAuditInfoInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="IndustryCode">Initial value of the IndustryCode property.</param>
        /// <param name="CompanySizeCode">Initial value of the CompanySizeCode property.</param>
        /// <param name="SicCode">Initial value of the SicCode property.</param>
        /// <param name="JobFunctionCode">Initial value of the JobFunctionCode property.</param>
        /// <param name="JobTitleCode">Initial value of the JobTitleCode property.</param>
        /// <param name="PersonalInfo">Initial value of the PersonalInfo property.</param>
        /// <param name="ResponderName">Initial value of the ResponderName property.</param>
        public static SaveCustomerSubAuditInfoInput CreateSaveCustomerSubAuditInfoInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String IndustryCode, global::System.String CompanySizeCode, global::System.String SicCode, global::System.String JobFunctionCode, global::System.String JobTitleCode, global::System.String PersonalInfo, global::System.String ResponderName)
        {
            // Every backing field is null at this point. A null InternalKey argument therefore
            // equals the unset field, and the setter returns early without running SetValidValue,
            // so the key simply stays null.
            SaveCustomerSubAuditInfoInput saveCustomerSubAuditInfoInput = new SaveCustomerSubAuditInfoInput();
            saveCustomerSubAuditInfoInput.InternalKey = InternalKey;
            saveCustomerSubAuditInfoInput.NavigationKey = NavigationKey;
            saveCustomerSubAuditInfoInput.MasterCustomerId = MasterCustomerId;
            // The parameter is a plain int that is widened to int? here, so the factory always
            // stores a value. A caller who wants a null SubCustomerId has to set the property
            // after creation.
            saveCustomerSubAuditInfoInput.SubCustomerId = SubCustomerId;
            saveCustomerSubAuditInfoInput.IndustryCode = IndustryCode;
            saveCustomerSubAuditInfoInput.CompanySizeCode = CompanySizeCode;
            saveCustomerSubAuditInfoInput.SicCode = SicCode;
            saveCustomerSubAuditInfoInput.JobFunctionCode = JobFunctionCode;
            saveCustomerSubAuditInfoInput.JobTitleCode = JobTitleCode;
            saveCustomerSubAuditInfoInput.PersonalInfo = PersonalInfo;
            saveCustomerSubAuditInfoInput.ResponderName = ResponderName;
            // This method only builds and fills the object; it does not attach it to any context.
            return saveCustomerSubAuditInfoInput;
        }

        #endregion


        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                // Returns the field as stored, with no default applied, so an unassigned key reads
                // as null.
                return _InternalKey;
            }
            set
            {
                // String != compares by value, not by reference. Assigning an equal string from
                // another instance therefore raises no notices and leaves the entity's modified
                // state alone.
                if (_InternalKey != value)
                {
                    // The changing notice goes out while the field still holds the old value, so
                    // anything listening can still read the prior key before it is overwritten.
                    ReportPropertyChanging("InternalKey");
                    // The false flag makes SetValidValue throw a constraint exception on null,
                    // which matches IsNullable=false on the key attribute. For example, setting
                    // "A1" and then null throws here, and the field keeps "A1".
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // This is raised only after the validated value is stored, so handlers reading
                    // InternalKey see the new key.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// The setter above is the only writer of this field.
        /// </summary>
        private global::System.String _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // This uses the same early return as the key: reassigning an equal NavigationKey
                // sends no notices.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // The true flag lets SetValidValue pass null and empty strings through
                    // unchanged.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    // MasterCustomerId is a string while SubCustomerId is an int?, so the two
                    // identifiers go through different SetValidValue overloads and different
                    // equality rules.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Int32? SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // This is a lifted int? comparison. Null against null is equal and skips the
                // update, while null against 0 differs, so setting 0 on an unset property still
                // raises both notices.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    // The int? overload of SetValidValue takes no nullability flag and stores the
                    // value as given, including null.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        /// <summary>
        /// The field is nullable to match IsNullable=true, even though the factory's int parameter
        /// always supplies a number.
        /// </summary>
        private Nullable<global::System.Int32> _SubCustomerId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String IndustryCode
        {
            get
            {
                return _IndustryCode;
            }
            set
            {
                if (_IndustryCode != value)
                {
                    ReportPropertyChanging("IndustryCode");
                    _IndustryCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("IndustryCode");
                }
            }
        }
        private global::System.String _IndustryCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CompanySizeCode
        {
            get
            {
                return _CompanySizeCode;
            }
            set
            {
                if (_CompanySizeCode != value)
                {
                    ReportPropertyChanging("CompanySizeCode");
                    _CompanySizeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CompanySizeCode");
                }
            }
        }
        private global::System.String _CompanySizeCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SicCode
        {
            get
            {
                return _SicCode;
            }
            set
            {
                if (_SicCode != value)
                {
                    ReportPropertyChanging("SicCode");
                    _SicCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SicCode");
                }
            }
        }
        private global::System.String _SicCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String JobFunctionCode
        {
            get
            {
                return _JobFunctionCode;
            }
            set
            {
                if (_JobFunctionCode != value)
                {
                    ReportPropertyChanging("JobFunctionCode");
                    _JobFunctionCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("JobFunctionCode");
                }
            }
        }
        private global::System.String _JobFunctionCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String JobTitleCode
        {
            get
            {
                return _JobTitleCode;
            }
            set
            {
                if (_JobTitleCode != value)
                {
                    ReportPropertyChanging("JobTitleCode");
                    _JobTitleCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("JobTitleCode");
                }
            }
        }
        private global::System.String _JobTitleCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PersonalInfo
        {
            get
            {
                return _PersonalInfo;
            }
            set
            {
                if (_PersonalInfo != value)
                {
                    ReportPropertyChanging("PersonalInfo");
                    // Only the null check of the string overload applies here, so no length or
                    // format limit is enforced on PersonalInfo at this point.
                    _PersonalInfo = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PersonalInfo");
                }
            }
        }
        private global::System.String _PersonalInfo;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ResponderName
        {
            get
            {
                return _ResponderName;
            }
            set
            {
                if (_ResponderName != value)
                {
                    ReportPropertyChanging("ResponderName");
                    // ResponderName is assigned last in the factory, so its change notices are the
                    // final ones raised while the instance is being built.
                    _ResponderName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ResponderName");
                }
            }
        }
        private global::System.String _ResponderName;

        #endregion

    }

    #endregion


    #endregion


}

/*
 * Holds the result of a customer audit information call as an entity object. It has a required
 * string key, an optional navigation key, eight optional descriptive strings and a nullable
 * success flag. Values arrive either through the static factory, which assigns every argument
 * through the public setters, or through individual property sets. Each setter runs the same
 * sequence: skip when the value is unchanged, announce the change, validate and store through
 * StructuralObject.SetValidValue, then announce completion. Only InternalKey is the entity key,
 * and it is the only member that refuses null once it has held a value.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;

    /// <summary>
    /// There are no comments for GetCustomerAuditInfoOutput in the schema.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCustomerAuditInfoOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class GetCustomerAuditInfoOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetCustomerAuditInfoOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="IndustryCode">Initial value of the IndustryCode property.</param>
        /// <param name="CompanySizeCode">Initial value of the CompanySizeCode property.</param>
        /// <param name="SicCode">Initial value of the SicCode property.</param>
        /// <param name="JobFunctionCode">Initial value of the JobFunctionCode property.</param>
        /// <param name="JobTitleCode">Initial value of the JobTitleCode property.</param>
        /// <param name="PersonalInfo">Initial value of the PersonalInfo property.</param>
        /// <param name="ResponderName">Initial value of the ResponderName property.</param>
        /// <param name="PersonalInfoQuestion">Initial value of the PersonalInfoQuestion property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetCustomerAuditInfoOutput CreateGetCustomerAuditInfoOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String IndustryCode, global::System.String CompanySizeCode, global::System.String SicCode, global::System.String JobFunctionCode, global::System.String JobTitleCode, global::System.String PersonalInfo, global::System.String ResponderName, global::System.String PersonalInfoQuestion, global::System.Boolean operationResult)
        {
            // Creates the object with the parameterless constructor, so each field starts null.
            // Each following assignment goes through the public setter rather than the field, so
            // the change notifications and null checks run even during construction.
            GetCustomerAuditInfoOutput getCustomerAuditInfoOutput = new GetCustomerAuditInfoOutput();
            // Because _InternalKey starts null, a null argument fails the inequality guard and the
            // setter does nothing, so the key stays null with no error. Only a non-null value
            // reaches the SetValidValue check.
            getCustomerAuditInfoOutput.InternalKey = InternalKey;
            getCustomerAuditInfoOutput.NavigationKey = NavigationKey;
            getCustomerAuditInfoOutput.IndustryCode = IndustryCode;
            getCustomerAuditInfoOutput.CompanySizeCode = CompanySizeCode;
            getCustomerAuditInfoOutput.SicCode = SicCode;
            getCustomerAuditInfoOutput.JobFunctionCode = JobFunctionCode;
            getCustomerAuditInfoOutput.JobTitleCode = JobTitleCode;
            getCustomerAuditInfoOutput.PersonalInfo = PersonalInfo;
            getCustomerAuditInfoOutput.ResponderName = ResponderName;
            getCustomerAuditInfoOutput.PersonalInfoQuestion = PersonalInfoQuestion;
            // The Boolean argument converts implicitly to Nullable<bool>. An object built by this
            // method therefore always has a non-null operationResult, true or false, even though
            // the property itself accepts null.
            getCustomerAuditInfoOutput.operationResult = operationResult;
            return getCustomerAuditInfoOutput;
        }

        #endregion
    
        #region Primitive Properties

        /// <summary>
        /// EntityKeyProperty=true marks this string as the identity of the entity type.
        /// IsNullable=false matches the false passed to SetValidValue in the setter, so changing
        /// one without the other lets the model and the runtime check disagree.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares text rather than references, so assigning an equal string,
                // for example "A" over "A", returns early with no notifications. The same holds
                // for null over null.
                if (_InternalKey != value)
                {
                    // The changing notice is raised before the field is replaced, so listeners can
                    // still read the old value. The name string passed here and to
                    // ReportPropertyChanged must match the property name exactly.
                    this.ReportPropertyChanging("InternalKey");
                    // The false argument makes SetValidValue reject null with a
                    // ConstraintException, so a key that holds a value cannot be cleared back to
                    // null through this setter.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the key; it holds null until a non-null value is assigned.
        /// </summary>
        private global::System.String _InternalKey;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    // Passing true allows null, so this and the other optional string properties
                    // can be cleared. SetValidValue returns the string it is given, so the field
                    // ends up holding exactly the value that was passed in.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("IndustryCode");
                    _IndustryCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("IndustryCode");
                }
            }
        }
        private global::System.String _IndustryCode;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("CompanySizeCode");
                    // The same guard, notify, store, notify order is used for each optional string
                    // in this class. Only the property name passed to the two report calls and the
                    // field written differ.
                    _CompanySizeCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CompanySizeCode");
                }
            }
        }
        private global::System.String _CompanySizeCode;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("SicCode");
                    _SicCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SicCode");
                }
            }
        }
        private global::System.String _SicCode;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("JobFunctionCode");
                    _JobFunctionCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("JobFunctionCode");
                }
            }
        }
        private global::System.String _JobFunctionCode;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("JobTitleCode");
                    _JobTitleCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("JobTitleCode");
                }
            }
        }
        private global::System.String _JobTitleCode;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("PersonalInfo");
                    // PersonalInfo and PersonalInfoQuestion are plain strings with no length or
                    // format check here. Whatever text the caller supplies, the empty string
                    // included, is stored as is.
                    _PersonalInfo = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PersonalInfo");
                }
            }
        }
        private global::System.String _PersonalInfo;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("ResponderName");
                    _ResponderName = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ResponderName");
                }
            }
        }
        private global::System.String _ResponderName;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PersonalInfoQuestion
        {
            get
            {
                return _PersonalInfoQuestion;
            }
            set
            {
                if (_PersonalInfoQuestion != value)
                {
                    this.ReportPropertyChanging("PersonalInfoQuestion");
                    _PersonalInfoQuestion = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PersonalInfoQuestion");
                }
            }
        }
        private global::System.String _PersonalInfoQuestion;
        
        /// <summary>
        /// IsNullable=true together with the Nullable&lt;bool&gt; type gives this flag three
        /// states: true, false and null. Null is what an object made with the parameterless
        /// constructor holds until a value is assigned.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The lifted != on Nullable<bool> treats null and false as different. Changing
                // from null to false raises notifications, while null to null does not.
                if (_operationResult != value)
                {
                    this.ReportPropertyChanging("operationResult");
                    // This overload of SetValidValue takes the nullable value without a
                    // nullability flag and stores it unchanged, null included.
                    _operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Starts as null; only the factory or an explicit set gives it true or false.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;

        #endregion

    }
}

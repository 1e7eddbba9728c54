/*
 * Defines an Entity Framework entity type bound to the CustomerPhoneStructure entity of the
 * conceptual model, holding thirteen scalar properties backed by private fields. The static
 * factory fills every property through its setter. Each setter follows the same sequence: skip
 * when the value is equal, report the pending change, store the value returned by
 * StructuralObject.SetValidValue, and report the completed change. CountryCode and FieldName are
 * the two key members and the only properties declared non-nullable; the rest accept null.
 */
using System;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// The namespace and name in EdmEntityTypeAttribute must match the model entity for the mapping
    /// to resolve. DataContract with IsReference=true keeps a shared instance as one object when it
    /// is serialized with DataContractSerializer.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CustomerPhoneStructure")]
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public class CustomerPhoneStructure : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new CustomerPhoneStructure object.
        /// </summary>
        /// <param name="countryCode">Initial value of the CountryCode property.</param>
        /// <param name="fieldName">Initial value of the FieldName property.</param>
        /// <param name="addedBy">Initial value of the AddedBy property.</param>
        /// <param name="addedOn">Initial value of the AddedOn property.</param>
        /// <param name="availableFlag">Initial value of the AvailableFlag property.</param>
        /// <param name="changedBy">Initial value of the ChangedBy property.</param>
        /// <param name="changedOn">Initial value of the ChangedOn property.</param>
        /// <param name="concurrencyId">Initial value of the ConcurrencyId property.</param>
        /// <param name="format">Initial value of the Format property.</param>
        /// <param name="maxLength">Initial value of the MaxLength property.</param>
        /// <param name="minLength">Initial value of the MinLength property.</param>
        /// <param name="prefix">Initial value of the Prefix property.</param>
        /// <param name="suffix">Initial value of the Suffix property.</param>
        public static CustomerPhoneStructure CreateCustomerPhoneStructure(global::System.String countryCode, global::System.String fieldName, global::System.String addedBy, global::System.DateTime addedOn, global::System.Boolean availableFlag, global::System.String changedBy, global::System.DateTime changedOn, global::System.Int64 concurrencyId, global::System.String format, global::System.Int32 maxLength, global::System.Int32 minLength, global::System.String prefix, global::System.String suffix)
        {
            // Each argument goes through its property setter, so the non-key strings may be null.
            // The addedOn, availableFlag, changedOn, concurrencyId, maxLength and minLength
            // parameters are non-nullable and convert implicitly to their nullable properties, so
            // an object built here has values in all six.
            CustomerPhoneStructure customerPhoneStructure = new CustomerPhoneStructure();
            // A null countryCode or fieldName equals the new field's initial null, so the setter
            // skips SetValidValue and the key stays null without an exception.
            customerPhoneStructure.CountryCode = countryCode;
            customerPhoneStructure.FieldName = fieldName;
            customerPhoneStructure.AddedBy = addedBy;
            customerPhoneStructure.AddedOn = addedOn;
            customerPhoneStructure.AvailableFlag = availableFlag;
            customerPhoneStructure.ChangedBy = changedBy;
            customerPhoneStructure.ChangedOn = changedOn;
            // A concurrencyId of 0 is stored as a non-null 0, because the field starts as null and
            // the lifted comparison treats null and 0 as different.
            customerPhoneStructure.ConcurrencyId = concurrencyId;
            customerPhoneStructure.Format = format;
            // maxLength and minLength are stored independently; no rule here ties one to the
            // other, so any pair of Int32 values is accepted.
            customerPhoneStructure.MaxLength = maxLength;
            customerPhoneStructure.MinLength = minLength;
            customerPhoneStructure.Prefix = prefix;
            customerPhoneStructure.Suffix = suffix;
            // The new object is returned without being attached to any context.
            return customerPhoneStructure;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// There are no comments for CountryCode in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CountryCode
        {
            get
            {
                return _CountryCode;
            }
            set
            {
                // String inequality is ordinal and case-sensitive: "ab" and "AB" differ, and the
                // change is reported.
                if (_CountryCode != value)
                {
                    this.ReportPropertyChanging("CountryCode");
                    // Passing false makes SetValidValue throw a ConstraintException for null.
                    // Since ReportPropertyChanging has already run, the field keeps its previous
                    // value and ReportPropertyChanged is not called.
                    _CountryCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("CountryCode");
                }
            }
        }
        /// <summary>
        /// First of the two key members; with FieldName it forms the composite key of an instance.
        /// </summary>
        private global::System.String _CountryCode;
        
        /// <summary>
        /// There are no comments for FieldName in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FieldName
        {
            get
            {
                return _FieldName;
            }
            set
            {
                // Same non-null key rule as CountryCode. The IsNullable=false attribute and the
                // false passed below must stay in step.
                if (_FieldName != value)
                {
                    this.ReportPropertyChanging("FieldName");
                    _FieldName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("FieldName");
                }
            }
        }
        private global::System.String _FieldName;
        
        /// <summary>
        /// There are no comments for AddedBy in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("AddedBy");
                    // Passing true lets null through, so this and every other nullable string here
                    // can be cleared by assigning null.
                    _AddedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("AddedBy");
                }
            }
        }
        private global::System.String _AddedBy;
        
        /// <summary>
        /// There are no comments for AddedOn in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> AddedOn
        {
            get
            {
                return _AddedOn;
            }
            set
            {
                // Lifted DateTime? comparison: null versus a date is a change, and two dates with
                // equal ticks are equal regardless of Kind.
                if (_AddedOn != value)
                {
                    this.ReportPropertyChanging("AddedOn");
                    _AddedOn = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AddedOn");
                }
            }
        }
        private Nullable<global::System.DateTime> _AddedOn;
        
        /// <summary>
        /// There are no comments for AvailableFlag in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Boolean> AvailableFlag
        {
            get
            {
                return _AvailableFlag;
            }
            set
            {
                // The bool? type has three states, null, false and true, and a move between any
                // two of them is reported.
                if (_AvailableFlag != value)
                {
                    this.ReportPropertyChanging("AvailableFlag");
                    _AvailableFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AvailableFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _AvailableFlag;
        
        /// <summary>
        /// There are no comments for ChangedBy in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    this.ReportPropertyChanging("ChangedBy");
                    _ChangedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ChangedBy");
                }
            }
        }
        private global::System.String _ChangedBy;
        
        /// <summary>
        /// There are no comments for ChangedOn in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> ChangedOn
        {
            get
            {
                return _ChangedOn;
            }
            set
            {
                // Same DateTime? rules as AddedOn.
                if (_ChangedOn != value)
                {
                    this.ReportPropertyChanging("ChangedOn");
                    _ChangedOn = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ChangedOn");
                }
            }
        }
        private Nullable<global::System.DateTime> _ChangedOn;
        
        /// <summary>
        /// There are no comments for ConcurrencyId in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int64> ConcurrencyId
        {
            get
            {
                return _ConcurrencyId;
            }
            set
            {
                // No check beyond equality: in this class ConcurrencyId is handled as a plain
                // nullable Int64.
                if (_ConcurrencyId != value)
                {
                    this.ReportPropertyChanging("ConcurrencyId");
                    _ConcurrencyId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ConcurrencyId");
                }
            }
        }
        private Nullable<global::System.Int64> _ConcurrencyId;
        
        /// <summary>
        /// There are no comments for Format in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Format
        {
            get
            {
                return _Format;
            }
            set
            {
                if (_Format != value)
                {
                    this.ReportPropertyChanging("Format");
                    // Stored as given; nothing here parses the string or applies it to other
                    // values.
                    _Format = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Format");
                }
            }
        }
        private global::System.String _Format;
        
        /// <summary>
        /// There are no comments for MaxLength in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> MaxLength
        {
            get
            {
                return _MaxLength;
            }
            set
            {
                // Lifted Int32? comparison: null and 0 are different values, so setting 0 on a
                // null field is reported.
                if (_MaxLength != value)
                {
                    this.ReportPropertyChanging("MaxLength");
                    _MaxLength = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("MaxLength");
                }
            }
        }
        private Nullable<global::System.Int32> _MaxLength;
        
        /// <summary>
        /// There are no comments for MinLength in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int32> MinLength
        {
            get
            {
                return _MinLength;
            }
            set
            {
                // Checked on its own, with the same null-versus-0 rule as MaxLength.
                if (_MinLength != value)
                {
                    this.ReportPropertyChanging("MinLength");
                    _MinLength = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("MinLength");
                }
            }
        }
        private Nullable<global::System.Int32> _MinLength;
        
        /// <summary>
        /// There are no comments for Prefix in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Prefix
        {
            get
            {
                return _Prefix;
            }
            set
            {
                if (_Prefix != value)
                {
                    this.ReportPropertyChanging("Prefix");
                    // Null and an empty string are both accepted but count as distinct values, so
                    // going from "" to null is reported as a change.
                    _Prefix = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Prefix");
                }
            }
        }
        private global::System.String _Prefix;
        
        /// <summary>
        /// There are no comments for Suffix in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Suffix
        {
            get
            {
                return _Suffix;
            }
            set
            {
                if (_Suffix != value)
                {
                    this.ReportPropertyChanging("Suffix");
                    _Suffix = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Suffix");
                }
            }
        }
        /// <summary>
        /// Last backing field; like the other nullable strings, it starts null and stays null until
        /// a value is assigned.
        /// </summary>
        private global::System.String _Suffix;

        #endregion

    }
}

/*
 * Maps one row as a serializable data-contract entity identified by the two-part key RecordType
 * and FieldName. Fourteen further columns accept null: five strings, two dates, a long, three ints
 * and three flags. A static factory fills a new instance through the public setters. Each setter
 * skips a value equal to the stored one; otherwise it calls a partial Changing hook, reports the
 * pending change, stores the value through StructuralObject.SetValidValue, reports the completed
 * change and calls a partial Changed hook. Warning 1591 is turned off so undocumented public
 * members compile without that warning.
 */
#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CustomerAddressDetailStructure")]
    [global::System.Runtime.Serialization.DataContract(IsReference = true)]
    public partial class CustomerAddressDetailStructure : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new CustomerAddressDetailStructure object.
        /// </summary>
        /// <param name="RecordType">Initial value of the RecordType property.</param>
        /// <param name="FieldName">Initial value of the FieldName property.</param>
        /// <param name="AddedBy">Initial value of the AddedBy property.</param>
        /// <param name="AddedOn">Initial value of the AddedOn property.</param>
        /// <param name="Caption">Initial value of the Caption property.</param>
        /// <param name="ChangedBy">Initial value of the ChangedBy property.</param>
        /// <param name="ChangedOn">Initial value of the ChangedOn property.</param>
        /// <param name="ConcurrencyId">Initial value of the ConcurrencyId property.</param>
        /// <param name="Delimiter">Initial value of the Delimiter property.</param>
        /// <param name="LabelFlag">Initial value of the LabelFlag property.</param>
        /// <param name="LineNumber">Initial value of the LineNumber property.</param>
        /// <param name="MaxLength">Initial value of the MaxLength property.</param>
        /// <param name="Position">Initial value of the Position property.</param>
        /// <param name="Prefix">Initial value of the Prefix property.</param>
        /// <param name="RequiredFlag">Initial value of the RequiredFlag property.</param>
        /// <param name="ScreenFlag">Initial value of the ScreenFlag property.</param>
        public static CustomerAddressDetailStructure CreateCustomerAddressDetailStructure(global::System.String RecordType, global::System.String FieldName, global::System.String AddedBy, global::System.DateTime AddedOn, global::System.String Caption, global::System.String ChangedBy, global::System.DateTime ChangedOn, global::System.Int64 ConcurrencyId, global::System.String Delimiter, global::System.Boolean LabelFlag, global::System.Int32 LineNumber, global::System.Int32 MaxLength, global::System.Int32 Position, global::System.String Prefix, global::System.Boolean RequiredFlag, global::System.Boolean ScreenFlag)
        {
            // Every field of the fresh instance is null, because both keys are strings and every
            // other column is nullable. A null argument therefore runs no setter body. Any
            // non-null value is stored and reported, including 0, false and an empty string.
            CustomerAddressDetailStructure customerAddressDetailStructure = new CustomerAddressDetailStructure();
            // The two key parts are assigned first. A non-null value for either goes through the
            // null-rejecting SetValidValue call in its setter.
            customerAddressDetailStructure.RecordType = RecordType;
            customerAddressDetailStructure.FieldName = FieldName;
            customerAddressDetailStructure.AddedBy = AddedBy;
            // AddedOn and ChangedOn widen from DateTime to DateTime?, so a factory-built entity
            // always holds both dates. Null can only be reached by assigning the property later.
            customerAddressDetailStructure.AddedOn = AddedOn;
            customerAddressDetailStructure.Caption = Caption;
            customerAddressDetailStructure.ChangedBy = ChangedBy;
            customerAddressDetailStructure.ChangedOn = ChangedOn;
            // ConcurrencyId widens from long to long?. A value of 0 is stored and reported because
            // 0 differs from the starting null.
            customerAddressDetailStructure.ConcurrencyId = ConcurrencyId;
            customerAddressDetailStructure.Delimiter = Delimiter;
            // The three flag arguments become bool?. False is stored and reported on a fresh
            // instance because it differs from null.
            customerAddressDetailStructure.LabelFlag = LabelFlag;
            // LineNumber, MaxLength and Position widen from int to int?, so the factory always
            // fills them, even though the columns allow null.
            customerAddressDetailStructure.LineNumber = LineNumber;
            customerAddressDetailStructure.MaxLength = MaxLength;
            customerAddressDetailStructure.Position = Position;
            customerAddressDetailStructure.Prefix = Prefix;
            customerAddressDetailStructure.RequiredFlag = RequiredFlag;
            customerAddressDetailStructure.ScreenFlag = ScreenFlag;
            // The caller receives the entity after one change sequence has run for each non-null
            // argument, and none for any null string argument.
            return customerAddressDetailStructure;
        }
        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String RecordType
        {
            get
            {
                return _RecordType;
            }
            set
            {
                // The comparison is ordinal and case-sensitive. "X" over a stored "x" runs the
                // full sequence, while the same text again does nothing.
                if (_RecordType != value)
                {
                    // The Changing hook runs first, so an implementation sees the incoming value
                    // while RecordType still returns the old one. If no implementation exists, the
                    // call is compiled away.
                    OnRecordTypeChanging(value);
                    ReportPropertyChanging("RecordType");
                    // With false as the second argument, SetValidValue throws on null; an empty
                    // string still passes. If it throws, the Changing report has already been made
                    // and neither the Changed report nor OnRecordTypeChanged follows.
                    _RecordType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("RecordType");
                    OnRecordTypeChanged();
                }
            }
        }
        /// <summary>
        /// Starts as null, like every other field in this class, and keeps that value until a
        /// non-null key passes through the setter.
        /// </summary>
        private global::System.String _RecordType;
        partial void OnRecordTypeChanging(global::System.String value);
        partial void OnRecordTypeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String FieldName
        {
            get
            {
                return _FieldName;
            }
            set
            {
                if (_FieldName != value)
                {
                    OnFieldNameChanging(value);
                    ReportPropertyChanging("FieldName");
                    // FieldName is the second key part and follows the same non-null rule as
                    // RecordType. Both are marked EntityKeyProperty = true and IsNullable = false.
                    _FieldName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("FieldName");
                    OnFieldNameChanged();
                }
            }
        }
        private global::System.String _FieldName;
        partial void OnFieldNameChanging(global::System.String value);
        partial void OnFieldNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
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
                    OnAddedByChanging(value);
                    ReportPropertyChanging("AddedBy");
                    // Here true lets null through, matching IsNullable = true. Assigning null over
                    // stored text clears it and reports the change.
                    _AddedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                    OnAddedByChanged();
                }
            }
        }
        private global::System.String _AddedBy;
        partial void OnAddedByChanging(global::System.String value);
        partial void OnAddedByChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.DateTime> AddedOn
        {
            get
            {
                return _AddedOn;
            }
            set
            {
                // DateTime comparison uses ticks only. The same instant with a different
                // DateTimeKind is treated as unchanged, and the stored Kind stays.
                if (_AddedOn != value)
                {
                    OnAddedOnChanging(value);
                    ReportPropertyChanging("AddedOn");
                    _AddedOn = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddedOn");
                    OnAddedOnChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _AddedOn;
        partial void OnAddedOnChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnAddedOnChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String Caption
        {
            get
            {
                return _Caption;
            }
            set
            {
                // Stored exactly as given. Leading or trailing spaces make a different value, so
                // adding or removing them reports a change.
                if (_Caption != value)
                {
                    OnCaptionChanging(value);
                    ReportPropertyChanging("Caption");
                    _Caption = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Caption");
                    OnCaptionChanged();
                }
            }
        }
        private global::System.String _Caption;
        partial void OnCaptionChanging(global::System.String value);
        partial void OnCaptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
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
                    OnChangedByChanging(value);
                    ReportPropertyChanging("ChangedBy");
                    _ChangedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.DateTime> ChangedOn
        {
            get
            {
                return _ChangedOn;
            }
            set
            {
                // Uses the same tick-based comparison as AddedOn. Clearing a stored date with null
                // counts as a change and is reported.
                if (_ChangedOn != value)
                {
                    OnChangedOnChanging(value);
                    ReportPropertyChanging("ChangedOn");
                    _ChangedOn = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChangedOn");
                    OnChangedOnChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _ChangedOn;
        partial void OnChangedOnChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnChangedOnChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.Int64> ConcurrencyId
        {
            get
            {
                return _ConcurrencyId;
            }
            set
            {
                // The long? comparison is lifted, so 7 over null, null over 7 and 7 over 8 all run
                // the sequence. Only 7 over 7 and null over null are skipped.
                if (_ConcurrencyId != value)
                {
                    OnConcurrencyIdChanging(value);
                    ReportPropertyChanging("ConcurrencyId");
                    // The nullable overload stores the value as given, with no check on sign or
                    // size.
                    _ConcurrencyId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ConcurrencyId");
                    OnConcurrencyIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ConcurrencyId;
        partial void OnConcurrencyIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnConcurrencyIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.String Delimiter
        {
            get
            {
                return _Delimiter;
            }
            set
            {
                if (_Delimiter != value)
                {
                    OnDelimiterChanging(value);
                    ReportPropertyChanging("Delimiter");
                    // Kept verbatim, so a single space and an empty string are different values.
                    // Each assignment that switches between them is reported.
                    _Delimiter = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Delimiter");
                    OnDelimiterChanged();
                }
            }
        }
        private global::System.String _Delimiter;
        partial void OnDelimiterChanging(global::System.String value);
        partial void OnDelimiterChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.Boolean> LabelFlag
        {
            get
            {
                return _LabelFlag;
            }
            set
            {
                // The lifted bool? comparison makes null, true and false three distinct states.
                // Any move between two of them runs the full sequence.
                if (_LabelFlag != value)
                {
                    OnLabelFlagChanging(value);
                    ReportPropertyChanging("LabelFlag");
                    _LabelFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LabelFlag");
                    OnLabelFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _LabelFlag;
        partial void OnLabelFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnLabelFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.Int32> LineNumber
        {
            get
            {
                return _LineNumber;
            }
            set
            {
                // Null and 0 are different states here. Assigning 0 over null stores 0 and reports
                // it, while 0 over 0 does nothing.
                if (_LineNumber != value)
                {
                    OnLineNumberChanging(value);
                    ReportPropertyChanging("LineNumber");
                    _LineNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LineNumber");
                    OnLineNumberChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _LineNumber;
        partial void OnLineNumberChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnLineNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.Int32> MaxLength
        {
            get
            {
                return _MaxLength;
            }
            set
            {
                // Any int, including a negative one, is stored as given. The setter compares only
                // against the previous MaxLength value.
                if (_MaxLength != value)
                {
                    OnMaxLengthChanging(value);
                    ReportPropertyChanging("MaxLength");
                    _MaxLength = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MaxLength");
                    OnMaxLengthChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _MaxLength;
        partial void OnMaxLengthChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnMaxLengthChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.Int32> Position
        {
            get
            {
                return _Position;
            }
            set
            {
                // Uses the same value comparison as LineNumber and MaxLength. 3 over a stored 3 is
                // skipped, and 4 over 3 runs the whole sequence once.
                if (_Position != value)
                {
                    OnPositionChanging(value);
                    ReportPropertyChanging("Position");
                    _Position = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Position");
                    OnPositionChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _Position;
        partial void OnPositionChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnPositionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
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
                    OnPrefixChanging(value);
                    ReportPropertyChanging("Prefix");
                    // Uses the same nullable string handling as Delimiter and Caption. Null and ""
                    // are stored as different values.
                    _Prefix = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Prefix");
                    OnPrefixChanged();
                }
            }
        }
        private global::System.String _Prefix;
        partial void OnPrefixChanging(global::System.String value);
        partial void OnPrefixChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.Boolean> RequiredFlag
        {
            get
            {
                return _RequiredFlag;
            }
            set
            {
                // Held independently of LabelFlag and ScreenFlag. Each flag runs its own report
                // sequence when assigned.
                if (_RequiredFlag != value)
                {
                    OnRequiredFlagChanging(value);
                    ReportPropertyChanging("RequiredFlag");
                    _RequiredFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RequiredFlag");
                    OnRequiredFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _RequiredFlag;
        partial void OnRequiredFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnRequiredFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [global::System.Runtime.Serialization.DataMember()]
        public global::System.Nullable<global::System.Boolean> ScreenFlag
        {
            get
            {
                return _ScreenFlag;
            }
            set
            {
                // Null over a stored false counts as a change, so clearing the flag is reported
                // just like switching it between true and false.
                if (_ScreenFlag != value)
                {
                    OnScreenFlagChanging(value);
                    ReportPropertyChanging("ScreenFlag");
                    _ScreenFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ScreenFlag");
                    OnScreenFlagChanged();
                }
            }
        }
        /// <summary>
        /// Last mapped column. A column added later would need the same backing field, the two
        /// partial hooks, and a setter that calls both hooks around the two reports.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _ScreenFlag;
        partial void OnScreenFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnScreenFlagChanged();

        #endregion

    }

    #endregion

    
}

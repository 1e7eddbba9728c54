/*
 * Holds the result of a meeting quick-info lookup: product identity and text, meeting start and
 * end times, three prices with a currency symbol, a timezone code, a status string and a success
 * flag. Like the request type, it is an Entity Framework entity and also a data contract. Each
 * setter stores a value only when it differs from the current one and brackets the store with
 * change reports naming the property. InternalKey is the key and the single member that rejects
 * null; every other member accepts it.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Diagnostics.CodeAnalysis;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// EdmEntityType ties the class to the GetMeetingQuickInfoOutput type of the conceptual model,
    /// so that Name must match the model for query results to map onto these properties.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMeetingQuickInfoOutput")]
    public class GetMeetingQuickInfoOutput : BusinessEntity
    {
        private string _InternalKey;

        private string _NavigationKey;

        private string _ProductID;

        private string _ProductName;

        private string _Description;

        private Nullable<DateTime> _MeetingStartDate;

        private Nullable<DateTime> _MeetingEndDate;

        private Nullable<Decimal> _ListPrice;

        private Nullable<Decimal> _MemberPrice;

        private string _CurrencySymbol;

        private Nullable<Decimal> _YourPrice;

        private string _TimezoneCode;

        private string _ProductStatusCodeString;

        /// <summary>
        /// The flag is a nullable Boolean, so besides true and false it can be null on an instance
        /// whose flag was never set.
        /// </summary>
        private Nullable<Boolean> _operationResult;

        /// <summary>
        /// All date, price and flag arguments are non-nullable, so a factory-built instance has
        /// each of them set; only the string arguments can leave properties null. For example,
        /// passing ListPrice 0 stores 0, not null. The setter still reports a change, because the
        /// field's initial null differs from 0.
        /// </summary>
        public static GetMeetingQuickInfoOutput CreateGetMeetingQuickInfoOutput(string InternalKey, string NavigationKey, string ProductID, string ProductName, string Description, global::System.DateTime MeetingStartDate, global::System.DateTime MeetingEndDate, global::System.Decimal ListPrice, global::System.Decimal MemberPrice, string CurrencySymbol, global::System.Decimal YourPrice, string TimezoneCode, string ProductStatusCodeString, global::System.Boolean operationResult)
        {
            GetMeetingQuickInfoOutput GetMeetingQuickInfoOutput = new GetMeetingQuickInfoOutput();
            GetMeetingQuickInfoOutput.InternalKey = InternalKey;
            GetMeetingQuickInfoOutput.NavigationKey = NavigationKey;
            GetMeetingQuickInfoOutput.ProductID = ProductID;
            GetMeetingQuickInfoOutput.ProductName = ProductName;
            GetMeetingQuickInfoOutput.Description = Description;
            // Start and end are stored exactly as given. Nothing here checks that the start comes
            // before the end or converts either value using TimezoneCode.
            GetMeetingQuickInfoOutput.MeetingStartDate = MeetingStartDate;
            GetMeetingQuickInfoOutput.MeetingEndDate = MeetingEndDate;
            GetMeetingQuickInfoOutput.ListPrice = ListPrice;
            GetMeetingQuickInfoOutput.MemberPrice = MemberPrice;
            GetMeetingQuickInfoOutput.CurrencySymbol = CurrencySymbol;
            GetMeetingQuickInfoOutput.YourPrice = YourPrice;
            GetMeetingQuickInfoOutput.TimezoneCode = TimezoneCode;
            GetMeetingQuickInfoOutput.ProductStatusCodeString = ProductStatusCodeString;
            GetMeetingQuickInfoOutput.operationResult = operationResult;
            return GetMeetingQuickInfoOutput;
        }

        /// <summary>
        /// This is the entity key, declared non-nullable. SetValidValue with false throws on null,
        /// but the equality check runs first. Assigning null to a new instance, whose field is
        /// already null, therefore skips SetValidValue entirely.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }

        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }

        /// <summary>
        /// ProductID is a string here, while the request type carries it as a nullable Int64. A
        /// caller matching a result to its request has to convert one side.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                if (_ProductID != value)
                {
                    ReportPropertyChanging("ProductID");
                    // SetValidValue with true lets null through, so a missing product ID is stored
                    // as null rather than rejected.
                    _ProductID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductID");
                }
            }
        }

        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string ProductName
        {
            get
            {
                return _ProductName;
            }
            set
            {
                if (_ProductName != value)
                {
                    ReportPropertyChanging("ProductName");
                    _ProductName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductName");
                }
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember()]
        public string Description
        {
            get
            {
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember()]
        public Nullable<DateTime> MeetingStartDate
        {
            get
            {
                return _MeetingStartDate;
            }
            set
            {
                // For DateTime? the comparison is lifted, and DateTime equality looks only at
                // ticks. Two values with equal ticks but different Kind count as equal. Changing
                // only the Kind raises no reports and keeps the old value.
                if (_MeetingStartDate != value)
                {
                    ReportPropertyChanging("MeetingStartDate");
                    _MeetingStartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingStartDate");
                }
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember()]
        public Nullable<DateTime> MeetingEndDate
        {
            get
            {
                return _MeetingEndDate;
            }
            set
            {
                if (_MeetingEndDate != value)
                {
                    ReportPropertyChanging("MeetingEndDate");
                    _MeetingEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingEndDate");
                }
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember()]
        public Nullable<Decimal> ListPrice
        {
            get
            {
                return _ListPrice;
            }
            set
            {
                // Decimal equality ignores scale, so setting 10.0 when 10.00 is stored counts as
                // no change, and the stored value keeps the scale of 10.00.
                if (_ListPrice != value)
                {
                    ReportPropertyChanging("ListPrice");
                    _ListPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListPrice");
                }
            }
        }

        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember()]
        public Nullable<Decimal> MemberPrice
        {
            get
            {
                return _MemberPrice;
            }
            set
            {
                if (_MemberPrice != value)
                {
                    ReportPropertyChanging("MemberPrice");
                    _MemberPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberPrice");
                }
            }
        }

        /// <summary>
        /// The currency symbol is a free string kept beside the prices; no code here ties it to
        /// them or checks its form.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string CurrencySymbol
        {
            get
            {
                return _CurrencySymbol;
            }
            set
            {
                if (_CurrencySymbol != value)
                {
                    ReportPropertyChanging("CurrencySymbol");
                    _CurrencySymbol = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencySymbol");
                }
            }
        }

        /// <summary>
        /// YourPrice is not derived from ListPrice or MemberPrice here; the class stores whatever
        /// value it is given.
        /// </summary>
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public Nullable<Decimal> YourPrice
        {
            get
            {
                return _YourPrice;
            }
            set
            {
                if (_YourPrice != value)
                {
                    ReportPropertyChanging("YourPrice");
                    _YourPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPrice");
                }
            }
        }

        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        public string TimezoneCode
        {
            get
            {
                return _TimezoneCode;
            }
            set
            {
                if (_TimezoneCode != value)
                {
                    ReportPropertyChanging("TimezoneCode");
                    _TimezoneCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TimezoneCode");
                }
            }
        }

        /// <summary>
        /// The status arrives as a string and is stored without parsing.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember()]
        public string ProductStatusCodeString
        {
            get
            {
                return _ProductStatusCodeString;
            }
            set
            {
                if (_ProductStatusCodeString != value)
                {
                    ReportPropertyChanging("ProductStatusCodeString");
                    _ProductStatusCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductStatusCodeString");
                }
            }
        }

        /// <summary>
        /// Unlike the other properties, this name starts with a lowercase letter. The same spelling
        /// appears in both change reports and in the factory parameter, so a rename must change all
        /// of them together.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember()]
        public Nullable<Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    // The name passed to the change reports is a plain string the compiler does
                    // not check, so it must match the property name exactly.
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }

    }
}

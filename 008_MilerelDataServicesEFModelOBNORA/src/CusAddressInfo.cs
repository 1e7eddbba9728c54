/*
 * Holds one customer-address row as an Entity Framework entity with 29 scalar properties: name and
 * company fields, several nullable flags, four address lines, location strings, coordinates, a
 * record type and a pair of seasonal dates. A static factory sets all 29 properties. The key is
 * composite, MasterCustomerId together with SubCustomerId, and both parts are non-nullable; every
 * other property accepts null. Each setter compares with its backing field and only on a
 * difference reports the change, validates through StructuralObject.SetValidValue, stores, and
 * reports completion. The factory routes every value through these setters, so construction gets
 * the same validation and notifications as later edits.
 */
#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    /// <summary>
    /// EdmEntityType binds this class to the model type CusAddressInfo in the given namespace, and
    /// IsReference=true keeps shared references intact under DataContractSerializer; the order in
    /// which the attributes are listed carries no meaning.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CusAddressInfo")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class CusAddressInfo : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new CusAddressInfo object.
        /// </summary>
        public static CusAddressInfo CreateCusAddressInfo(global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String FirstName, global::System.String LabelName, global::System.String LastName, global::System.Boolean BillToFlag, global::System.Boolean DirectoryFlag, global::System.Boolean ShipToFlag, global::System.String CompanyName, global::System.String CompanyMasterCustomer, global::System.Int32 CompanySubCustomer, global::System.Boolean ConfidentialFlag, global::System.String Address1, global::System.String Address2, global::System.String Address3, global::System.String Address4, global::System.String AddressStatusCode, global::System.String City, global::System.String CountryCode, global::System.Decimal Latitude, global::System.Decimal Longitude, global::System.String State, global::System.String PostalCode, global::System.String FormattedAddress, global::System.Int64 CustomerAddressId, global::System.String RecordType, global::System.DateTime SeasonalStartDate, global::System.DateTime SeasonalEndDate, global::System.Boolean RecurFlag)
        {
            // Only the key string can reject input, yet a null MasterCustomerId passed here does
            // not throw. The new object's field is already null, so the setter's inequality test
            // fails and SetValidValue(value, false) is never reached. Trace:
            // CreateCusAddressInfo(null, 0, ...) returns an entity with MasterCustomerId null and
            // SubCustomerId 0, and neither property raises any notification.
            CusAddressInfo cusAddressInfo = new CusAddressInfo();
            cusAddressInfo.MasterCustomerId = MasterCustomerId;
            cusAddressInfo.SubCustomerId = SubCustomerId;
            cusAddressInfo.FirstName = FirstName;
            cusAddressInfo.LabelName = LabelName;
            cusAddressInfo.LastName = LastName;
            // BillToFlag, DirectoryFlag and ShipToFlag arrive as plain bools, so after the factory
            // each of these nullable properties holds true or false, never null.
            cusAddressInfo.BillToFlag = BillToFlag;
            cusAddressInfo.DirectoryFlag = DirectoryFlag;
            cusAddressInfo.ShipToFlag = ShipToFlag;
            cusAddressInfo.CompanyName = CompanyName;
            cusAddressInfo.CompanyMasterCustomer = CompanyMasterCustomer;
            cusAddressInfo.CompanySubCustomer = CompanySubCustomer;
            cusAddressInfo.ConfidentialFlag = ConfidentialFlag;
            cusAddressInfo.Address1 = Address1;
            cusAddressInfo.Address2 = Address2;
            cusAddressInfo.Address3 = Address3;
            cusAddressInfo.Address4 = Address4;
            cusAddressInfo.AddressStatusCode = AddressStatusCode;
            cusAddressInfo.City = City;
            cusAddressInfo.CountryCode = CountryCode;
            cusAddressInfo.Latitude = Latitude;
            cusAddressInfo.Longitude = Longitude;
            cusAddressInfo.State = State;
            cusAddressInfo.PostalCode = PostalCode;
            cusAddressInfo.FormattedAddress = FormattedAddress;
            // CustomerAddressId arrives as a long but is stored in a nullable long that is not
            // part of the key; entity identity rests on MasterCustomerId and SubCustomerId alone.
            cusAddressInfo.CustomerAddressId = CustomerAddressId;
            cusAddressInfo.RecordType = RecordType;
            // Both seasonal dates are always supplied here, so a factory-built address has both
            // ends of the range set.
            cusAddressInfo.SeasonalStartDate = SeasonalStartDate;
            cusAddressInfo.SeasonalEndDate = SeasonalEndDate;
            cusAddressInfo.RecurFlag = RecurFlag;
            return cusAddressInfo;
        }

        #region Primitive Properties
    
        /// <summary>
        /// This is the first half of the composite key, and IsNullable=false on the attribute is
        /// enforced at runtime by SetValidValue(value, false) below.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // Because null != null is false, assigning null to a field that is already null
                // skips validation; only replacing a non-null id with null reaches the check.
                if (_MasterCustomerId != value)
                {
                    this.ReportPropertyChanging("MasterCustomerId");
                    // With false as its second argument, SetValidValue throws ConstraintException
                    // on null, so the assignment does not happen and the old id remains. An empty
                    // string passes, since only null is rejected.
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
    
        /// <summary>
        /// This is the second half of the key. As an int it defaults to 0 and can never be null,
        /// unlike the nullable CompanySubCustomer.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int32 SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // A key change goes through the same compare, report, validate, store and report
                // sequence as any other property.
                if (_SubCustomerId != value)
                {
                    this.ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.Int32 _SubCustomerId;
    
        /// <summary>
        /// FirstName, LabelName and LastName are independent nullable strings. None is derived from
        /// the others, so changing FirstName leaves LabelName as it was.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FirstName
        {
            get
            {
                return _FirstName;
            }
            set
            {
                if (_FirstName != value)
                {
                    this.ReportPropertyChanging("FirstName");
                    // SetValidValue(value, true) returns the string as given, so names keep
                    // whatever spacing and casing the caller supplied.
                    _FirstName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("FirstName");
                }
            }
        }
        private global::System.String _FirstName;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String LabelName
        {
            get
            {
                return _LabelName;
            }
            set
            {
                if (_LabelName != value)
                {
                    this.ReportPropertyChanging("LabelName");
                    _LabelName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("LabelName");
                }
            }
        }
        private global::System.String _LabelName;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String LastName
        {
            get
            {
                return _LastName;
            }
            set
            {
                if (_LastName != value)
                {
                    this.ReportPropertyChanging("LastName");
                    _LastName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("LastName");
                }
            }
        }
        private global::System.String _LastName;
    
        /// <summary>
        /// This is a three-state flag: null, false or true. The factory always supplies a bool, so
        /// null appears only when the setter is given null explicitly or on an instance made with
        /// new whose field was never assigned.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> BillToFlag
        {
            get
            {
                return _BillToFlag;
            }
            set
            {
                // With lifted comparison on bool?, going from null to false counts as a change and
                // raises the notification pair, even though false is the bool default.
                if (_BillToFlag != value)
                {
                    this.ReportPropertyChanging("BillToFlag");
                    _BillToFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("BillToFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _BillToFlag;
    
        /// <summary>
        /// DirectoryFlag is stored independently of BillToFlag and ShipToFlag; no setter here
        /// clears or sets one flag when another changes.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> DirectoryFlag
        {
            get
            {
                return _DirectoryFlag;
            }
            set
            {
                if (_DirectoryFlag != value)
                {
                    this.ReportPropertyChanging("DirectoryFlag");
                    _DirectoryFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("DirectoryFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _DirectoryFlag;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> ShipToFlag
        {
            get
            {
                return _ShipToFlag;
            }
            set
            {
                if (_ShipToFlag != value)
                {
                    this.ReportPropertyChanging("ShipToFlag");
                    _ShipToFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ShipToFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _ShipToFlag;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CompanyName
        {
            get
            {
                return _CompanyName;
            }
            set
            {
                if (_CompanyName != value)
                {
                    this.ReportPropertyChanging("CompanyName");
                    _CompanyName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CompanyName");
                }
            }
        }
        private global::System.String _CompanyName;
    
        /// <summary>
        /// CompanyMasterCustomer and CompanySubCustomer have the same string-plus-int shape as the
        /// key pair, but neither is a key and both may be null. This class declares no navigation
        /// property that joins them to another entity.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CompanyMasterCustomer
        {
            get
            {
                return _CompanyMasterCustomer;
            }
            set
            {
                if (_CompanyMasterCustomer != value)
                {
                    this.ReportPropertyChanging("CompanyMasterCustomer");
                    _CompanyMasterCustomer = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CompanyMasterCustomer");
                }
            }
        }
        private global::System.String _CompanyMasterCustomer;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> CompanySubCustomer
        {
            get
            {
                return _CompanySubCustomer;
            }
            set
            {
                // For Nullable<int>, SetValidValue returns the value unchanged, so any int,
                // including 0 or a negative number, is stored as given.
                if (_CompanySubCustomer != value)
                {
                    this.ReportPropertyChanging("CompanySubCustomer");
                    _CompanySubCustomer = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("CompanySubCustomer");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _CompanySubCustomer;
    
        /// <summary>
        /// This flag is stored like the others, and no getter in the class reads it, so a true
        /// value hides none of the other fields.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> ConfidentialFlag
        {
            get
            {
                return _ConfidentialFlag;
            }
            set
            {
                if (_ConfidentialFlag != value)
                {
                    this.ReportPropertyChanging("ConfidentialFlag");
                    _ConfidentialFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ConfidentialFlag");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _ConfidentialFlag;
    
        /// <summary>
        /// Address1 through Address4 are four independent nullable strings, so clearing Address1
        /// does not shift Address2 up.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Address1
        {
            get
            {
                return _Address1;
            }
            set
            {
                if (_Address1 != value)
                {
                    this.ReportPropertyChanging("Address1");
                    _Address1 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Address1");
                }
            }
        }
        private global::System.String _Address1;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Address2
        {
            get
            {
                return _Address2;
            }
            set
            {
                if (_Address2 != value)
                {
                    this.ReportPropertyChanging("Address2");
                    _Address2 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Address2");
                }
            }
        }
        private global::System.String _Address2;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Address3
        {
            get
            {
                return _Address3;
            }
            set
            {
                if (_Address3 != value)
                {
                    this.ReportPropertyChanging("Address3");
                    _Address3 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Address3");
                }
            }
        }
        private global::System.String _Address3;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Address4
        {
            get
            {
                return _Address4;
            }
            set
            {
                if (_Address4 != value)
                {
                    this.ReportPropertyChanging("Address4");
                    _Address4 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Address4");
                }
            }
        }
        private global::System.String _Address4;
    
        /// <summary>
        /// The status code is free-form: no set of allowed values is checked, so any string, empty
        /// included, is stored.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AddressStatusCode
        {
            get
            {
                return _AddressStatusCode;
            }
            set
            {
                if (_AddressStatusCode != value)
                {
                    this.ReportPropertyChanging("AddressStatusCode");
                    _AddressStatusCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("AddressStatusCode");
                }
            }
        }
        private global::System.String _AddressStatusCode;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String City
        {
            get
            {
                return _City;
            }
            set
            {
                if (_City != value)
                {
                    this.ReportPropertyChanging("City");
                    _City = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("City");
                }
            }
        }
        private global::System.String _City;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CountryCode
        {
            get
            {
                return _CountryCode;
            }
            set
            {
                // CountryCode is a plain string with no length or format check; its value is not
                // compared with State or PostalCode.
                if (_CountryCode != value)
                {
                    this.ReportPropertyChanging("CountryCode");
                    _CountryCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CountryCode");
                }
            }
        }
        private global::System.String _CountryCode;
    
        /// <summary>
        /// Decimal equality ignores trailing zeros. With 40.5m stored, assigning 40.50m compares
        /// equal, so no change is reported and the stored value keeps its single decimal place. No
        /// range check applies, because SetValidValue returns a nullable decimal unchanged.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> Latitude
        {
            get
            {
                return _Latitude;
            }
            set
            {
                if (_Latitude != value)
                {
                    this.ReportPropertyChanging("Latitude");
                    _Latitude = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("Latitude");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _Latitude;
    
        /// <summary>
        /// Longitude is set independently of Latitude, so one can be null while the other holds a
        /// value; a reader needing a point has to check both.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> Longitude
        {
            get
            {
                return _Longitude;
            }
            set
            {
                if (_Longitude != value)
                {
                    this.ReportPropertyChanging("Longitude");
                    _Longitude = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("Longitude");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _Longitude;
    
        /// <summary>
        /// City, State and PostalCode are each stored as given with no format check; because
        /// PostalCode is a string, leading zeros survive.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String State
        {
            get
            {
                return _State;
            }
            set
            {
                if (_State != value)
                {
                    this.ReportPropertyChanging("State");
                    _State = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("State");
                }
            }
        }
        private global::System.String _State;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PostalCode
        {
            get
            {
                return _PostalCode;
            }
            set
            {
                if (_PostalCode != value)
                {
                    this.ReportPropertyChanging("PostalCode");
                    _PostalCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("PostalCode");
                }
            }
        }
        private global::System.String _PostalCode;
    
        /// <summary>
        /// FormattedAddress is stored text, not computed from the address lines or location fields,
        /// so it changes only when this property is assigned.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FormattedAddress
        {
            get
            {
                return _FormattedAddress;
            }
            set
            {
                if (_FormattedAddress != value)
                {
                    this.ReportPropertyChanging("FormattedAddress");
                    _FormattedAddress = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("FormattedAddress");
                }
            }
        }
        private global::System.String _FormattedAddress;
    
        /// <summary>
        /// This id is not part of the key and accepts null even though the factory always sets a
        /// number. Two instances with the same MasterCustomerId and SubCustomerId share an entity
        /// key whatever their CustomerAddressId values.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> CustomerAddressId
        {
            get
            {
                return _CustomerAddressId;
            }
            set
            {
                if (_CustomerAddressId != value)
                {
                    this.ReportPropertyChanging("CustomerAddressId");
                    _CustomerAddressId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("CustomerAddressId");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _CustomerAddressId;
    
        /// <summary>
        /// RecordType is a free-form nullable string; nothing in the class branches on its value.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String RecordType
        {
            get
            {
                return _RecordType;
            }
            set
            {
                if (_RecordType != value)
                {
                    this.ReportPropertyChanging("RecordType");
                    _RecordType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RecordType");
                }
            }
        }
        private global::System.String _RecordType;
    
        /// <summary>
        /// The nullable DateTime is compared by ticks only, so reassigning the same instant with a
        /// different DateTimeKind is skipped and the stored Kind stays.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> SeasonalStartDate
        {
            get
            {
                return _SeasonalStartDate;
            }
            set
            {
                if (_SeasonalStartDate != value)
                {
                    this.ReportPropertyChanging("SeasonalStartDate");
                    _SeasonalStartDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SeasonalStartDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _SeasonalStartDate;
    
        /// <summary>
        /// Neither seasonal setter looks at the other date, so an end date earlier than the start
        /// date is stored as given.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> SeasonalEndDate
        {
            get
            {
                return _SeasonalEndDate;
            }
            set
            {
                if (_SeasonalEndDate != value)
                {
                    this.ReportPropertyChanging("SeasonalEndDate");
                    _SeasonalEndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SeasonalEndDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _SeasonalEndDate;
    
        /// <summary>
        /// RecurFlag has the same three states as the other flags, and no setter here uses it to
        /// adjust the seasonal dates.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> RecurFlag
        {
            get
            {
                return _RecurFlag;
            }
            set
            {
                if (_RecurFlag != value)
                {
                    this.ReportPropertyChanging("RecurFlag");
                    _RecurFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("RecurFlag");
                }
            }
        }
        /// <summary>
        /// Backing fields are the only storage and the getters return them directly, so a value
        /// read back is exactly what the last accepted assignment stored.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _RecurFlag;

        #endregion

    }

    #endregion

    
}

// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.
using System;
using System.Data.Objects.DataClasses;
using System.Data.Objects;
using System.Xml.Serialization;
using System.ComponentModel;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// Entity Framework entity for one customer address. Its key is five members taken together
    /// (MasterCustomerId, SubCustomerId, CustomerAddressId, AddressTypeCodeString, PrioritySeq),
    /// and it also has thirty optional scalar members and one reference to a CustomerInfo. The data
    /// contract names no Namespace, so its contract namespace defaults to one built from the CLR
    /// namespace under "/2004/07/". That is the text ModelEntities.As rewrites to turn an instance
    /// into the same-named entity of another model. IsReference=true makes the data contract
    /// serializer write an object that is reached twice in a graph only once, and refer to it after
    /// that.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="AddressInfo")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class AddressInfo : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new AddressInfo object.
        /// </summary>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="CustomerAddressId">Initial value of the CustomerAddressId property.</param>
        /// <param name="AddressTypeCodeString">Initial value of the AddressTypeCodeString property.</param>
        /// <param name="PrioritySeq">Initial value of the PrioritySeq property.</param>
        /// <param name="Address1">Initial value of the Address1 property.</param>
        /// <param name="Address2">Initial value of the Address2 property.</param>
        /// <param name="Address3">Initial value of the Address3 property.</param>
        /// <param name="Address4">Initial value of the Address4 property.</param>
        /// <param name="AddressLabel">Initial value of the AddressLabel property.</param>
        /// <param name="AddressStatusCode">Initial value of the AddressStatusCode property.</param>
        /// <param name="AttentionLine">Initial value of the AttentionLine property.</param>
        /// <param name="BillToFlag">Initial value of the BillToFlag property.</param>
        /// <param name="City">Initial value of the City property.</param>
        /// <param name="CompanyName">Initial value of the CompanyName property.</param>
        /// <param name="ConfidentialFlag">Initial value of the ConfidentialFlag property.</param>
        /// <param name="CountryCode">Initial value of the CountryCode property.</param>
        /// <param name="County">Initial value of the County property.</param>
        /// <param name="DirectoryFlag">Initial value of the DirectoryFlag property.</param>
        /// <param name="FormattedAddress">Initial value of the FormattedAddress property.</param>
        /// <param name="FormattedDetail">Initial value of the FormattedDetail property.</param>
        /// <param name="JobTitle">Initial value of the JobTitle property.</param>
        /// <param name="LabelName">Initial value of the LabelName property.</param>
        /// <param name="MailStop">Initial value of the MailStop property.</param>
        /// <param name="OwnerMasterCustomer">Initial value of the OwnerMasterCustomer property.</param>
        /// <param name="OwnerSubCustomer">Initial value of the OwnerSubCustomer property.</param>
        /// <param name="PersonalLine">Initial value of the PersonalLine property.</param>
        /// <param name="PostalCode">Initial value of the PostalCode property.</param>
        /// <param name="ShipToFlag">Initial value of the ShipToFlag property.</param>
        /// <param name="State">Initial value of the State property.</param>
        /// <param name="SeasonalStartDate">Initial value of the SeasonalStartDate property.</param>
        /// <param name="SeasonalEndDate">Initial value of the SeasonalEndDate property.</param>
        /// <param name="RecurFlag">Initial value of the RecurFlag property.</param>
        /// <param name="WebMobileDirectory">Initial value of the WebMobileDirectory property.</param>
        /// <param name="FormattedCityStatePostal">Initial value of the FormattedCityStatePostal property.</param>
        public static AddressInfo CreateAddressInfo(global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.Int64 CustomerAddressId, global::System.String AddressTypeCodeString, global::System.Int32 PrioritySeq, global::System.String Address1, global::System.String Address2, global::System.String Address3, global::System.String Address4, global::System.String AddressLabel, global::System.String AddressStatusCode, global::System.String AttentionLine, global::System.Boolean BillToFlag, global::System.String City, global::System.String CompanyName, global::System.Boolean ConfidentialFlag, global::System.String CountryCode, global::System.String County, global::System.Boolean DirectoryFlag, global::System.String FormattedAddress, global::System.String FormattedDetail, global::System.String JobTitle, global::System.String LabelName, global::System.String MailStop, global::System.String OwnerMasterCustomer, global::System.String OwnerSubCustomer, global::System.String PersonalLine, global::System.String PostalCode, global::System.Boolean ShipToFlag, global::System.String State, global::System.DateTime SeasonalStartDate, global::System.DateTime SeasonalEndDate, global::System.Boolean RecurFlag, global::System.Boolean WebMobileDirectory, global::System.String FormattedCityStatePostal)
        {
            // Builds the entity with the implicit parameterless constructor and then fills every
            // member through its public setter. Each value therefore goes through the setter's
            // equality check, validation and change reports instead of straight into the field. A
            // new object's fields hold their defaults, so any argument equal to that default is
            // skipped by the check. Passing 0 for SubCustomerId or null for MasterCustomerId
            // leaves the field untouched, raises no reports and never reaches SetValidValue, so a
            // null key string is not rejected here.
            AddressInfo addressInfo = new AddressInfo();
            // MasterCustomerId and AddressTypeCodeString are the two key strings. Each is only
            // checked for null when it replaces a different value, which on a fresh object means a
            // non-null argument.
            addressInfo.MasterCustomerId = MasterCustomerId;
            addressInfo.SubCustomerId = SubCustomerId;
            addressInfo.CustomerAddressId = CustomerAddressId;
            addressInfo.AddressTypeCodeString = AddressTypeCodeString;
            addressInfo.PrioritySeq = PrioritySeq;
            // Every string member from Address1 onward is nullable, so any of them may be passed
            // as null. A null argument equals the fresh field, so its setter does nothing at all.
            addressInfo.Address1 = Address1;
            addressInfo.Address2 = Address2;
            addressInfo.Address3 = Address3;
            addressInfo.Address4 = Address4;
            addressInfo.AddressLabel = AddressLabel;
            addressInfo.AddressStatusCode = AddressStatusCode;
            addressInfo.AttentionLine = AttentionLine;
            // BillToFlag is passed as a plain bool and widened to bool? on assignment, so the
            // factory always stores true or false and can never leave the flag null. Worked case:
            // false against the fresh null field compares unequal (null != false), so the setter
            // runs, reports and stores false.
            addressInfo.BillToFlag = BillToFlag;
            addressInfo.City = City;
            addressInfo.CompanyName = CompanyName;
            // ConfidentialFlag, DirectoryFlag, ShipToFlag, RecurFlag and WebMobileDirectory are
            // widened the same way as BillToFlag, so all six flags come out of the factory
            // non-null. To get a null flag, clear the property after creation.
            addressInfo.ConfidentialFlag = ConfidentialFlag;
            addressInfo.CountryCode = CountryCode;
            addressInfo.County = County;
            addressInfo.DirectoryFlag = DirectoryFlag;
            addressInfo.FormattedAddress = FormattedAddress;
            addressInfo.FormattedDetail = FormattedDetail;
            addressInfo.JobTitle = JobTitle;
            addressInfo.LabelName = LabelName;
            addressInfo.MailStop = MailStop;
            addressInfo.OwnerMasterCustomer = OwnerMasterCustomer;
            addressInfo.OwnerSubCustomer = OwnerSubCustomer;
            addressInfo.PersonalLine = PersonalLine;
            addressInfo.PostalCode = PostalCode;
            addressInfo.ShipToFlag = ShipToFlag;
            addressInfo.State = State;
            // Both seasonal dates arrive as non-nullable DateTime and are widened, so an entity
            // built here always has two dates. A caller with no season must pass some value, such
            // as DateTime.MinValue, or set the properties to null afterwards. Nothing here checks
            // that the start comes before the end.
            addressInfo.SeasonalStartDate = SeasonalStartDate;
            addressInfo.SeasonalEndDate = SeasonalEndDate;
            addressInfo.RecurFlag = RecurFlag;
            addressInfo.WebMobileDirectory = WebMobileDirectory;
            addressInfo.FormattedCityStatePostal = FormattedCityStatePostal;
            // The returned object is not linked to any CustomerInfo, because the relationship
            // manager is not touched here, and nothing in this method attaches it to a context.
            return addressInfo;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// First of the five key members. IsNullable=false marks it as required in the model
        /// metadata, and DataMember includes it in data contract serialization.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // For strings, != compares the text, not the reference. Assigning an equal string,
                // even a different instance, does nothing: no reports and no validation.
                // Validation only runs when the value actually differs.
                if (_MasterCustomerId != value)
                {
                    // The changing report must come before the field write and the changed report
                    // after it, so listeners see the old value first and then the new one. If
                    // SetValidValue throws, the changed report is never raised and the field keeps
                    // its old value.
                    ReportPropertyChanging("MasterCustomerId");
                    // SetValidValue with false throws a constraint exception when value is null,
                    // so a key string that holds text can't be cleared to null. Because this call
                    // sits behind the inequality check, null replacing null never reaches it.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        /// <summary>
        /// Backing fields are only written through SetValidValue inside the setters. Writing one
        /// directly would skip both the null check and the change reports.
        /// </summary>
        private global::System.String _MasterCustomerId;
        
        /// <summary>
        /// Second key member, an int. Value types have no null case, and SetValidValue passes the
        /// value through unchanged.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.Int32 SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Plain integer comparison. Setting 5 over 5 does nothing, and setting 6 over 5
                // reports and stores. A fresh entity holds 0, so assigning 0 never raises a
                // report.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.Int32 _SubCustomerId;
        
        /// <summary>
        /// Third key member. It is 64-bit, unlike the int-typed SubCustomerId and PrioritySeq, so
        /// it holds values beyond the int range.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.Int64 CustomerAddressId
        {
            get
            {
                return _CustomerAddressId;
            }
            set
            {
                if (_CustomerAddressId != value)
                {
                    ReportPropertyChanging("CustomerAddressId");
                    _CustomerAddressId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerAddressId");
                }
            }
        }
        private global::System.Int64 _CustomerAddressId;
        
        /// <summary>
        /// Fourth key member, and the only key string besides MasterCustomerId. It goes through the
        /// same non-null SetValidValue overload.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String AddressTypeCodeString
        {
            get
            {
                return _AddressTypeCodeString;
            }
            set
            {
                if (_AddressTypeCodeString != value)
                {
                    ReportPropertyChanging("AddressTypeCodeString");
                    _AddressTypeCodeString = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("AddressTypeCodeString");
                }
            }
        }
        private global::System.String _AddressTypeCodeString;
        
        /// <summary>
        /// Fifth key member. Because it belongs to the key, two addresses that differ only in
        /// PrioritySeq are distinct entities to the model.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.Int32 PrioritySeq
        {
            get
            {
                return _PrioritySeq;
            }
            set
            {
                if (_PrioritySeq != value)
                {
                    ReportPropertyChanging("PrioritySeq");
                    _PrioritySeq = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PrioritySeq");
                }
            }
        }
        private global::System.Int32 _PrioritySeq;
        
        /// <summary>
        /// First of the nullable non-key columns. IsNullable=true in the EDM attribute agrees with
        /// SetValidValue(value, true) in the setter, which lets null through.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Address1
        {
            get
            {
                return _Address1;
            }
            set
            {
                // Null comparisons on strings: null against null is equal and skipped, while null
                // against text, or text against null, is a change and gets reported.
                if (_Address1 != value)
                {
                    ReportPropertyChanging("Address1");
                    // With true, clearing an address line stores null instead of throwing.
                    _Address1 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Address1");
                }
            }
        }
        private global::System.String _Address1;
        
        /// <summary>
        /// Address2 through Address4 follow Address1 exactly. Only the name passed to the reports
        /// differs, and it must match the property name, because the reports identify the changed
        /// member by that string.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("Address2");
                    _Address2 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Address2");
                }
            }
        }
        private global::System.String _Address2;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("Address3");
                    _Address3 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Address3");
                }
            }
        }
        private global::System.String _Address3;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("Address4");
                    _Address4 = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Address4");
                }
            }
        }
        private global::System.String _Address4;
        
        /// <summary>
        /// AddressLabel is stored as given. Nothing in this class builds it from the other address
        /// members.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AddressLabel
        {
            get
            {
                return _AddressLabel;
            }
            set
            {
                if (_AddressLabel != value)
                {
                    ReportPropertyChanging("AddressLabel");
                    _AddressLabel = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddressLabel");
                }
            }
        }
        private global::System.String _AddressLabel;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("AddressStatusCode");
                    // Only nullability is checked here; this class enforces no format, length or
                    // set of allowed status codes.
                    _AddressStatusCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddressStatusCode");
                }
            }
        }
        private global::System.String _AddressStatusCode;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AttentionLine
        {
            get
            {
                return _AttentionLine;
            }
            set
            {
                if (_AttentionLine != value)
                {
                    ReportPropertyChanging("AttentionLine");
                    _AttentionLine = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AttentionLine");
                }
            }
        }
        private global::System.String _AttentionLine;
        
        /// <summary>
        /// Declared as bool? here even though the factory takes bool, so the property can hold
        /// null, which the factory never produces.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> BillToFlag
        {
            get
            {
                return _BillToFlag;
            }
            set
            {
                // Lifted comparison on bool?: null against false is unequal, so clearing a false
                // flag to null reports a change, while true over true is skipped.
                if (_BillToFlag != value)
                {
                    ReportPropertyChanging("BillToFlag");
                    // The bool? overload of SetValidValue accepts null and applies no constraint.
                    _BillToFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillToFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _BillToFlag;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("City");
                    // City, like every string member here, is stored without trimming or case
                    // folding, so values that differ only in case count as a change.
                    _City = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("City");
                }
            }
        }
        private global::System.String _City;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("CompanyName");
                    _CompanyName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CompanyName");
                }
            }
        }
        private global::System.String _CompanyName;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> ConfidentialFlag
        {
            get
            {
                return _ConfidentialFlag;
            }
            set
            {
                // Same lifted bool? comparison as BillToFlag. A null ConfidentialFlag is a
                // distinct third state, not false.
                if (_ConfidentialFlag != value)
                {
                    ReportPropertyChanging("ConfidentialFlag");
                    _ConfidentialFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ConfidentialFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _ConfidentialFlag;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CountryCode
        {
            get
            {
                return _CountryCode;
            }
            set
            {
                if (_CountryCode != value)
                {
                    ReportPropertyChanging("CountryCode");
                    // CountryCode is kept as the caller gives it; nothing maps or validates it
                    // against a list of countries.
                    _CountryCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CountryCode");
                }
            }
        }
        private global::System.String _CountryCode;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String County
        {
            get
            {
                return _County;
            }
            set
            {
                if (_County != value)
                {
                    ReportPropertyChanging("County");
                    _County = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("County");
                }
            }
        }
        private global::System.String _County;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> DirectoryFlag
        {
            get
            {
                return _DirectoryFlag;
            }
            set
            {
                if (_DirectoryFlag != value)
                {
                    ReportPropertyChanging("DirectoryFlag");
                    _DirectoryFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DirectoryFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _DirectoryFlag;
        
        /// <summary>
        /// FormattedAddress is an ordinary stored column. Nothing in this class derives it from
        /// Address1 through Address4, City or PostalCode, so it does not change when those do.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("FormattedAddress");
                    _FormattedAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FormattedAddress");
                }
            }
        }
        private global::System.String _FormattedAddress;
        
        /// <summary>
        /// FormattedDetail is likewise set on its own and is not recomputed from other members.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String FormattedDetail
        {
            get
            {
                return _FormattedDetail;
            }
            set
            {
                if (_FormattedDetail != value)
                {
                    ReportPropertyChanging("FormattedDetail");
                    _FormattedDetail = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FormattedDetail");
                }
            }
        }
        private global::System.String _FormattedDetail;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String JobTitle
        {
            get
            {
                return _JobTitle;
            }
            set
            {
                if (_JobTitle != value)
                {
                    ReportPropertyChanging("JobTitle");
                    _JobTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("JobTitle");
                }
            }
        }
        private global::System.String _JobTitle;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("LabelName");
                    _LabelName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LabelName");
                }
            }
        }
        private global::System.String _LabelName;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MailStop
        {
            get
            {
                return _MailStop;
            }
            set
            {
                if (_MailStop != value)
                {
                    ReportPropertyChanging("MailStop");
                    _MailStop = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MailStop");
                }
            }
        }
        private global::System.String _MailStop;
        
        /// <summary>
        /// OwnerMasterCustomer and OwnerSubCustomer are optional strings. Note the types:
        /// OwnerSubCustomer is a string even though SubCustomerId is an int.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OwnerMasterCustomer
        {
            get
            {
                return _OwnerMasterCustomer;
            }
            set
            {
                if (_OwnerMasterCustomer != value)
                {
                    ReportPropertyChanging("OwnerMasterCustomer");
                    _OwnerMasterCustomer = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OwnerMasterCustomer");
                }
            }
        }
        private global::System.String _OwnerMasterCustomer;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OwnerSubCustomer
        {
            get
            {
                return _OwnerSubCustomer;
            }
            set
            {
                if (_OwnerSubCustomer != value)
                {
                    ReportPropertyChanging("OwnerSubCustomer");
                    _OwnerSubCustomer = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OwnerSubCustomer");
                }
            }
        }
        private global::System.String _OwnerSubCustomer;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String PersonalLine
        {
            get
            {
                return _PersonalLine;
            }
            set
            {
                if (_PersonalLine != value)
                {
                    ReportPropertyChanging("PersonalLine");
                    _PersonalLine = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PersonalLine");
                }
            }
        }
        private global::System.String _PersonalLine;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("PostalCode");
                    _PostalCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PostalCode");
                }
            }
        }
        private global::System.String _PostalCode;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> ShipToFlag
        {
            get
            {
                return _ShipToFlag;
            }
            set
            {
                if (_ShipToFlag != value)
                {
                    ReportPropertyChanging("ShipToFlag");
                    // ShipToFlag and BillToFlag are independent columns. Nothing here stops both
                    // being true or both being null for one address.
                    _ShipToFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipToFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _ShipToFlag;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("State");
                    _State = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("State");
                }
            }
        }
        private global::System.String _State;
        
        /// <summary>
        /// Nullable date. A start and end pair is stored as given, including an end earlier than
        /// the start or only one of the two set.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> SeasonalStartDate
        {
            get
            {
                return _SeasonalStartDate;
            }
            set
            {
                // DateTime equality compares ticks and ignores Kind. A Local and a Utc value with
                // the same ticks count as equal, so the second assignment is skipped.
                if (_SeasonalStartDate != value)
                {
                    ReportPropertyChanging("SeasonalStartDate");
                    _SeasonalStartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SeasonalStartDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _SeasonalStartDate;
        
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> SeasonalEndDate
        {
            get
            {
                return _SeasonalEndDate;
            }
            set
            {
                if (_SeasonalEndDate != value)
                {
                    ReportPropertyChanging("SeasonalEndDate");
                    _SeasonalEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SeasonalEndDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _SeasonalEndDate;
        
        /// <summary>
        /// RecurFlag uses the same nullable flag pattern. Its relation to the seasonal dates is not
        /// enforced anywhere in this class.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> RecurFlag
        {
            get
            {
                return _RecurFlag;
            }
            set
            {
                if (_RecurFlag != value)
                {
                    ReportPropertyChanging("RecurFlag");
                    _RecurFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RecurFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _RecurFlag;
        
        /// <summary>
        /// WebMobileDirectory is a nullable flag like the others despite lacking the Flag suffix.
        /// The factory sets it non-null through bool widening.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> WebMobileDirectory
        {
            get
            {
                return _WebMobileDirectory;
            }
            set
            {
                if (_WebMobileDirectory != value)
                {
                    ReportPropertyChanging("WebMobileDirectory");
                    _WebMobileDirectory = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WebMobileDirectory");
                }
            }
        }
        private Nullable<global::System.Boolean> _WebMobileDirectory;
        
        /// <summary>
        /// Like FormattedAddress, it is stored independently: changing City, State or PostalCode
        /// does not touch it.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String FormattedCityStatePostal
        {
            get
            {
                return _FormattedCityStatePostal;
            }
            set
            {
                if (_FormattedCityStatePostal != value)
                {
                    ReportPropertyChanging("FormattedCityStatePostal");
                    _FormattedCityStatePostal = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FormattedCityStatePostal");
                }
            }
        }
        private global::System.String _FormattedCityStatePostal;
        #endregion
    
        #region Navigation Properties
        
        /// <summary>
        /// Navigation to the related CustomerInfo over the CustomerInfoToAddressInfo association.
        /// It has no backing field; reads and writes go through the relationship manager. XmlIgnore
        /// and SoapIgnore keep XmlSerializer and SOAP formatting from following it, while
        /// DataMember lets data contract serialization include it.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CustomerInfoToAddressInfo", "CustomerInfo")]
        public CustomerInfo CustomerInfo
        {
            get
            {
                // Returns the reference's Value, which is null when no related CustomerInfo is
                // loaded or attached; this getter loads nothing itself. The relationship name
                // carries the full model namespace, while the role name is bare.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CustomerInfo>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToAddressInfo", "CustomerInfo").Value;
            }
            // Assigning sets the reference's Value, which links this address to the given
            // CustomerInfo; assigning null removes the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CustomerInfo>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToAddressInfo", "CustomerInfo").Value = value;
            }
        }
        /// <summary>
        /// Exposes the EntityReference itself, for callers that need Load, IsLoaded or EntityKey
        /// instead of the related object. Browsable(false) hides it from designers and property
        /// grids. DataMember lets the reference travel in data contract serialization.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<CustomerInfo> CustomerInfoReference
        {
            get
            {
                // Same lookup, with the same relationship and role, as the CustomerInfo getter,
                // but it returns the reference object instead of its Value.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CustomerInfo>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToAddressInfo", "CustomerInfo");
            }
            set
            {
                // A null assignment is ignored and leaves the current reference in place, so this
                // setter never clears the relationship; use CustomerInfo = null for that. A
                // non-null value is installed through InitializeRelatedReference, which lets a
                // deserializer or caller supply a reference built elsewhere.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CustomerInfo>("Milerel.DataServices.EF.Model.Base.DataModel.CustomerInfoToAddressInfo", "CustomerInfo", value);
                }
            }
        }
        #endregion
    }
}

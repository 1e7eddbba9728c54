using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CusMeetingInfo")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class CusMeetingInfo : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new CusMeetingInfo object.
        /// </summary>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="ShipMasterCustomerId">Initial value of the ShipMasterCustomerId property.</param>
        /// <param name="ShipSubCustomerId">Initial value of the ShipSubCustomerId property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="FacilityCity">Initial value of the FacilityCity property.</param>
        /// <param name="FacilityState">Initial value of the FacilityState property.</param>
        /// <param name="ProductUrl">Initial value of the ProductUrl property.</param>
        /// <param name="ShortName">Initial value of the ShortName property.</param>
        /// <param name="StartDate">Initial value of the StartDate property.</param>
        /// <param name="TimeZoneCode">Initial value of the TimeZoneCode property.</param>
        /// <param name="Location">Initial value of the Location property.</param>
        /// <param name="EndDate">Initial value of the EndDate property.</param>
        /// <param name="WebEnabledFlag">Initial value of the WebEnabledFlag property.</param>
        /// <param name="EcommerceEndDate">Initial value of the EcommerceEndDate property.</param>
        /// <param name="OrgID">Initial value of the OrgID property.</param>
        /// <param name="OrgUnitID">Initial value of the OrgUnitID property.</param>
        public static CusMeetingInfo CreateCusMeetingInfo(global::System.String OrderNumber, global::System.Decimal OrderLineNumber, global::System.String ShipMasterCustomerId, global::System.Int32 ShipSubCustomerId, global::System.Int64 ProductId, global::System.String FacilityCity, global::System.String FacilityState, global::System.String ProductUrl, global::System.String ShortName, global::System.DateTime StartDate, global::System.String TimeZoneCode, global::System.String Location, global::System.DateTime EndDate, global::System.Boolean WebEnabledFlag, global::System.DateTime EcommerceEndDate, global::System.String OrgID, global::System.String OrgUnitID)
        {
            CusMeetingInfo cusMeetingInfo = new CusMeetingInfo();
            cusMeetingInfo.OrderNumber = OrderNumber;
            cusMeetingInfo.OrderLineNumber = OrderLineNumber;
            cusMeetingInfo.ShipMasterCustomerId = ShipMasterCustomerId;
            cusMeetingInfo.ShipSubCustomerId = ShipSubCustomerId;
            cusMeetingInfo.ProductId = ProductId;
            cusMeetingInfo.FacilityCity = FacilityCity;
            cusMeetingInfo.FacilityState = FacilityState;
            cusMeetingInfo.ProductUrl = ProductUrl;
            cusMeetingInfo.ShortName = ShortName;
            cusMeetingInfo.StartDate = StartDate;
            cusMeetingInfo.TimeZoneCode = TimeZoneCode;
            cusMeetingInfo.Location = Location;
            cusMeetingInfo.EndDate = EndDate;
            cusMeetingInfo.WebEnabledFlag = WebEnabledFlag;
            cusMeetingInfo.EcommerceEndDate = EcommerceEndDate;
            cusMeetingInfo.OrgID = OrgID;
            cusMeetingInfo.OrgUnitID = OrgUnitID;
            return cusMeetingInfo;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                if (_OrderNumber != value)
                {
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }
        private global::System.String _OrderNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Decimal OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        private global::System.Decimal _OrderLineNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String ShipMasterCustomerId
        {
            get
            {
                return _ShipMasterCustomerId;
            }
            set
            {
                if (_ShipMasterCustomerId != value)
                {
                    ReportPropertyChanging("ShipMasterCustomerId");
                    _ShipMasterCustomerId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("ShipMasterCustomerId");
                }
            }
        }
        private global::System.String _ShipMasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 ShipSubCustomerId
        {
            get
            {
                return _ShipSubCustomerId;
            }
            set
            {
                if (_ShipSubCustomerId != value)
                {
                    ReportPropertyChanging("ShipSubCustomerId");
                    _ShipSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerId");
                }
            }
        }
        private global::System.Int32 _ShipSubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        private global::System.Int64 _ProductId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FacilityCity
        {
            get
            {
                return _FacilityCity;
            }
            set
            {
                if (_FacilityCity != value)
                {
                    ReportPropertyChanging("FacilityCity");
                    _FacilityCity = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FacilityCity");
                }
            }
        }
        private global::System.String _FacilityCity;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FacilityState
        {
            get
            {
                return _FacilityState;
            }
            set
            {
                if (_FacilityState != value)
                {
                    ReportPropertyChanging("FacilityState");
                    _FacilityState = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FacilityState");
                }
            }
        }
        private global::System.String _FacilityState;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductUrl
        {
            get
            {
                return _ProductUrl;
            }
            set
            {
                if (_ProductUrl != value)
                {
                    ReportPropertyChanging("ProductUrl");
                    _ProductUrl = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductUrl");
                }
            }
        }
        private global::System.String _ProductUrl;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ShortName
        {
            get
            {
                return _ShortName;
            }
            set
            {
                if (_ShortName != value)
                {
                    ReportPropertyChanging("ShortName");
                    _ShortName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortName");
                }
            }
        }
        private global::System.String _ShortName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                if (_StartDate != value)
                {
                    ReportPropertyChanging("StartDate");
                    _StartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _StartDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String TimeZoneCode
        {
            get
            {
                return _TimeZoneCode;
            }
            set
            {
                if (_TimeZoneCode != value)
                {
                    ReportPropertyChanging("TimeZoneCode");
                    _TimeZoneCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TimeZoneCode");
                }
            }
        }
        private global::System.String _TimeZoneCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Location
        {
            get
            {
                return _Location;
            }
            set
            {
                if (_Location != value)
                {
                    ReportPropertyChanging("Location");
                    _Location = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Location");
                }
            }
        }
        private global::System.String _Location;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> EndDate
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
                    _EndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _EndDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> WebEnabledFlag
        {
            get
            {
                return _WebEnabledFlag;
            }
            set
            {
                if (_WebEnabledFlag != value)
                {
                    ReportPropertyChanging("WebEnabledFlag");
                    _WebEnabledFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WebEnabledFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _WebEnabledFlag;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> EcommerceEndDate
        {
            get
            {
                return _EcommerceEndDate;
            }
            set
            {
                if (_EcommerceEndDate != value)
                {
                    ReportPropertyChanging("EcommerceEndDate");
                    _EcommerceEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EcommerceEndDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _EcommerceEndDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String OrgID
        {
            get
            {
                return _OrgID;
            }
            set
            {
                if (_OrgID != value)
                {
                    ReportPropertyChanging("OrgID");
                    _OrgID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgID");
                }
            }
        }
        private global::System.String _OrgID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String OrgUnitID
        {
            get
            {
                return _OrgUnitID;
            }
            set
            {
                if (_OrgUnitID != value)
                {
                    ReportPropertyChanging("OrgUnitID");
                    _OrgUnitID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgUnitID");
                }
            }
        }
        private global::System.String _OrgUnitID;
        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CusNameDemographic")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class CusNameDemographic : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new CusNameDemographic object.
        /// </summary>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="BirthDate">Initial value of the BirthDate property.</param>
        /// <param name="EthnicityCode">Initial value of the EthnicityCode property.</param>
        /// <param name="GenderCode">Initial value of the GenderCode property.</param>
        /// <param name="JobFunctionCode">Initial value of the JobFunctionCode property.</param>
        /// <param name="PrimaryJobTitle">Initial value of the PrimaryJobTitle property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="NamePrefix">Initial value of the NamePrefix property.</param>
        /// <param name="FirstName">Initial value of the FirstName property.</param>
        /// <param name="MiddleName">Initial value of the MiddleName property.</param>
        /// <param name="LastName">Initial value of the LastName property.</param>
        /// <param name="NameSuffix">Initial value of the NameSuffix property.</param>
        /// <param name="Nickname">Initial value of the Nickname property.</param>
        /// <param name="NameCredentials">Initial value of the NameCredentials property.</param>
        /// <param name="CanPlaceOrderFlag">Initial value of the CanPlaceOrderFlag property.</param>
        public static CusNameDemographic CreateCusNameDemographic(global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.DateTime BirthDate, global::System.String EthnicityCode, global::System.String GenderCode, global::System.String JobFunctionCode, global::System.String PrimaryJobTitle, global::System.String CurrencyCode, global::System.String NamePrefix, global::System.String FirstName, global::System.String MiddleName, global::System.String LastName, global::System.String NameSuffix, global::System.String Nickname, global::System.String NameCredentials, global::System.Boolean CanPlaceOrderFlag)
        {
            CusNameDemographic cusNameDemographic = new CusNameDemographic();
            cusNameDemographic.MasterCustomerId = MasterCustomerId;
            cusNameDemographic.SubCustomerId = SubCustomerId;
            cusNameDemographic.BirthDate = BirthDate;
            cusNameDemographic.EthnicityCode = EthnicityCode;
            cusNameDemographic.GenderCode = GenderCode;
            cusNameDemographic.JobFunctionCode = JobFunctionCode;
            cusNameDemographic.PrimaryJobTitle = PrimaryJobTitle;
            cusNameDemographic.CurrencyCode = CurrencyCode;
            cusNameDemographic.NamePrefix = NamePrefix;
            cusNameDemographic.FirstName = FirstName;
            cusNameDemographic.MiddleName = MiddleName;
            cusNameDemographic.LastName = LastName;
            cusNameDemographic.NameSuffix = NameSuffix;
            cusNameDemographic.Nickname = Nickname;
            cusNameDemographic.NameCredentials = NameCredentials;
            cusNameDemographic.CanPlaceOrderFlag = CanPlaceOrderFlag;
            return cusNameDemographic;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    _MasterCustomerId = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 SubCustomerId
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
        private global::System.Int32 _SubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> BirthDate
        {
            get
            {
                return _BirthDate;
            }
            set
            {
                if (_BirthDate != value)
                {
                    ReportPropertyChanging("BirthDate");
                    _BirthDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BirthDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _BirthDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EthnicityCode
        {
            get
            {
                return _EthnicityCode;
            }
            set
            {
                if (_EthnicityCode != value)
                {
                    ReportPropertyChanging("EthnicityCode");
                    _EthnicityCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EthnicityCode");
                }
            }
        }
        private global::System.String _EthnicityCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String GenderCode
        {
            get
            {
                return _GenderCode;
            }
            set
            {
                if (_GenderCode != value)
                {
                    ReportPropertyChanging("GenderCode");
                    _GenderCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("GenderCode");
                }
            }
        }
        private global::System.String _GenderCode;
    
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
        public global::System.String PrimaryJobTitle
        {
            get
            {
                return _PrimaryJobTitle;
            }
            set
            {
                if (_PrimaryJobTitle != value)
                {
                    ReportPropertyChanging("PrimaryJobTitle");
                    _PrimaryJobTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PrimaryJobTitle");
                }
            }
        }
        private global::System.String _PrimaryJobTitle;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                if (_CurrencyCode != value)
                {
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NamePrefix
        {
            get
            {
                return _NamePrefix;
            }
            set
            {
                if (_NamePrefix != value)
                {
                    ReportPropertyChanging("NamePrefix");
                    _NamePrefix = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NamePrefix");
                }
            }
        }
        private global::System.String _NamePrefix;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("FirstName");
                    _FirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FirstName");
                }
            }
        }
        private global::System.String _FirstName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MiddleName
        {
            get
            {
                return _MiddleName;
            }
            set
            {
                if (_MiddleName != value)
                {
                    ReportPropertyChanging("MiddleName");
                    _MiddleName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MiddleName");
                }
            }
        }
        private global::System.String _MiddleName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("LastName");
                    _LastName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LastName");
                }
            }
        }
        private global::System.String _LastName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NameSuffix
        {
            get
            {
                return _NameSuffix;
            }
            set
            {
                if (_NameSuffix != value)
                {
                    ReportPropertyChanging("NameSuffix");
                    _NameSuffix = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NameSuffix");
                }
            }
        }
        private global::System.String _NameSuffix;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Nickname
        {
            get
            {
                return _Nickname;
            }
            set
            {
                if (_Nickname != value)
                {
                    ReportPropertyChanging("Nickname");
                    _Nickname = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Nickname");
                }
            }
        }
        private global::System.String _Nickname;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NameCredentials
        {
            get
            {
                return _NameCredentials;
            }
            set
            {
                if (_NameCredentials != value)
                {
                    ReportPropertyChanging("NameCredentials");
                    _NameCredentials = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NameCredentials");
                }
            }
        }
        private global::System.String _NameCredentials;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> CanPlaceOrderFlag
        {
            get
            {
                return _CanPlaceOrderFlag;
            }
            set
            {
                if (_CanPlaceOrderFlag != value)
                {
                    ReportPropertyChanging("CanPlaceOrderFlag");
                    _CanPlaceOrderFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CanPlaceOrderFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _CanPlaceOrderFlag;
        #endregion
    }

    #endregion
    
}

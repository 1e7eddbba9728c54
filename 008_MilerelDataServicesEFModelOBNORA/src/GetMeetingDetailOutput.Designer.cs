using System;
using System.Xml.Serialization;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMeetingDetailOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class GetMeetingDetailOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMeetingDetailOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        /// <param name="ProductCode">Initial value of the ProductCode property.</param>
        /// <param name="ProductName">Initial value of the ProductName property.</param>
        /// <param name="Cancelled">Initial value of the Cancelled property.</param>
        /// <param name="AvailableForWaitlist">Initial value of the AvailableForWaitlist property.</param>
        /// <param name="MembersOnly">Initial value of the MembersOnly property.</param>
        /// <param name="IsSimpleMeeting">Initial value of the IsSimpleMeeting property.</param>
        /// <param name="MeetingBeginDate">Initial value of the MeetingBeginDate property.</param>
        /// <param name="MeetingEndDate">Initial value of the MeetingEndDate property.</param>
        /// <param name="Location">Initial value of the Location property.</param>
        /// <param name="FacilityAddress">Initial value of the FacilityAddress property.</param>
        /// <param name="LimitedSeatsThreshold">Initial value of the LimitedSeatsThreshold property.</param>
        /// <param name="SoldOut">Initial value of the SoldOut property.</param>
        /// <param name="TimeZone">Initial value of the TimeZone property.</param>
        /// <param name="EventFormat">Initial value of the EventFormat property.</param>
        /// <param name="ShortDescription">Initial value of the ShortDescription property.</param>
        /// <param name="LongDescription">Initial value of the LongDescription property.</param>
        /// <param name="RegistrationOpenDate">Initial value of the RegistrationOpenDate property.</param>
        /// <param name="RegistrationCloseDate">Initial value of the RegistrationCloseDate property.</param>
        /// <param name="IsAlreadyRegistered">Initial value of the IsAlreadyRegistered property.</param>
        /// <param name="TimeOffset">Initial value of the TimeOffset property.</param>
        /// <param name="AllowGroupPurchase">Initial value of the AllowGroupPurchase property.</param>
        /// <param name="TimeZoneID">Initial value of the TimeZoneID property.</param>
        /// <param name="AddToCart">Initial value of the AddToCart property.</param>
        /// <param name="ListPrice">Initial value of the ListPrice property.</param>
        /// <param name="ListSalePrice">Initial value of the ListSalePrice property.</param>
        /// <param name="MemberPrice">Initial value of the MemberPrice property.</param>
        /// <param name="MemberSalePrice">Initial value of the MemberSalePrice property.</param>
        /// <param name="YourPrice">Initial value of the YourPrice property.</param>
        /// <param name="YourSalePrice">Initial value of the YourSalePrice property.</param>
        /// <param name="SalePriceEndDate">Initial value of the SalePriceEndDate property.</param>
        /// <param name="CurrencySymbol">Initial value of the CurrencySymbol property.</param>
        /// <param name="IsMasterProduct">Initial value of the IsMasterProduct property.</param>
        /// <param name="IsExhibitorsExist">Initial value of the IsExhibitorsExist property.</param>
        /// <param name="HasSessions">Initial value of the HasSessions property.</param>
        /// <param name="AllowRegistrationOfOthers">Initial value of the AllowRegistrationOfOthers property.</param>
        /// <param name="Keywords">Initial value of the Keywords property.</param>
        /// <param name="SEOTitleContent">Initial value of the SEOTitleContent property.</param>
        /// <param name="SEODescriptionContent">Initial value of the SEODescriptionContent property.</param>
        /// <param name="SEOKeywordsContent">Initial value of the SEOKeywordsContent property.</param>
        /// <param name="SEOTwitterUsername">Initial value of the SEOTwitterUsername property.</param>
        /// <param name="LargeImageFileName">Initial value of the LargeImageFileName property.</param>
        /// <param name="PageURLMask">Initial value of the PageURLMask property.</param>
        /// <param name="OperationResult">Initial value of the OperationResult property.</param>
        /// <param name="RedirectProductID">Initial value of the RedirectProductID property.</param>
        /// <param name="InviteOnly">Initial value of the InviteOnly property.</param>
        /// <param name="CourseCode">Initial value of the CourseCode property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetMeetingDetailOutput CreateGetMeetingDetailOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductID, global::System.String ProductCode, global::System.String ProductName, global::System.Boolean Cancelled, global::System.Boolean AvailableForWaitlist, global::System.Boolean MembersOnly, global::System.Boolean IsSimpleMeeting, global::System.DateTime MeetingBeginDate, global::System.DateTime MeetingEndDate, global::System.String Location, global::System.String FacilityAddress, global::System.Int16 LimitedSeatsThreshold, global::System.Boolean SoldOut, global::System.String TimeZone, global::System.String EventFormat, global::System.String ShortDescription, global::System.String LongDescription, global::System.DateTime RegistrationOpenDate, global::System.DateTime RegistrationCloseDate, global::System.Boolean IsAlreadyRegistered, global::System.String TimeOffset, global::System.Boolean AllowGroupPurchase, global::System.String TimeZoneID, global::System.Boolean AddToCart, global::System.Decimal ListPrice, global::System.Decimal ListSalePrice, global::System.Decimal MemberPrice, global::System.Decimal MemberSalePrice, global::System.Decimal YourPrice, global::System.Decimal YourSalePrice, global::System.DateTime SalePriceEndDate, global::System.String CurrencySymbol, global::System.Boolean IsMasterProduct, global::System.Boolean IsExhibitorsExist, global::System.Boolean HasSessions, global::System.Boolean AllowRegistrationOfOthers, global::System.String Keywords, global::System.String SEOTitleContent, global::System.String SEODescriptionContent, global::System.String SEOKeywordsContent, global::System.String SEOTwitterUsername, global::System.String LargeImageFileName, global::System.String PageURLMask, global::System.Int32 OperationResult, global::System.Int32 RedirectProductID, global::System.Boolean InviteOnly, global::System.String CourseCode, global::System.Boolean operationResult)
        {
            GetMeetingDetailOutput getMeetingDetailOutput = new GetMeetingDetailOutput();
            getMeetingDetailOutput.InternalKey = InternalKey;
            getMeetingDetailOutput.NavigationKey = NavigationKey;
            getMeetingDetailOutput.ProductID = ProductID;
            getMeetingDetailOutput.ProductCode = ProductCode;
            getMeetingDetailOutput.ProductName = ProductName;
            getMeetingDetailOutput.Cancelled = Cancelled;
            getMeetingDetailOutput.AvailableForWaitlist = AvailableForWaitlist;
            getMeetingDetailOutput.MembersOnly = MembersOnly;
            getMeetingDetailOutput.IsSimpleMeeting = IsSimpleMeeting;
            getMeetingDetailOutput.MeetingBeginDate = MeetingBeginDate;
            getMeetingDetailOutput.MeetingEndDate = MeetingEndDate;
            getMeetingDetailOutput.Location = Location;
            getMeetingDetailOutput.FacilityAddress = FacilityAddress;
            getMeetingDetailOutput.LimitedSeatsThreshold = LimitedSeatsThreshold;
            getMeetingDetailOutput.SoldOut = SoldOut;
            getMeetingDetailOutput.TimeZone = TimeZone;
            getMeetingDetailOutput.EventFormat = EventFormat;
            getMeetingDetailOutput.ShortDescription = ShortDescription;
            getMeetingDetailOutput.LongDescription = LongDescription;
            getMeetingDetailOutput.RegistrationOpenDate = RegistrationOpenDate;
            getMeetingDetailOutput.RegistrationCloseDate = RegistrationCloseDate;
            getMeetingDetailOutput.IsAlreadyRegistered = IsAlreadyRegistered;
            getMeetingDetailOutput.TimeOffset = TimeOffset;
            getMeetingDetailOutput.AllowGroupPurchase = AllowGroupPurchase;
            getMeetingDetailOutput.TimeZoneID = TimeZoneID;
            getMeetingDetailOutput.AddToCart = AddToCart;
            getMeetingDetailOutput.ListPrice = ListPrice;
            getMeetingDetailOutput.ListSalePrice = ListSalePrice;
            getMeetingDetailOutput.MemberPrice = MemberPrice;
            getMeetingDetailOutput.MemberSalePrice = MemberSalePrice;
            getMeetingDetailOutput.YourPrice = YourPrice;
            getMeetingDetailOutput.YourSalePrice = YourSalePrice;
            getMeetingDetailOutput.SalePriceEndDate = SalePriceEndDate;
            getMeetingDetailOutput.CurrencySymbol = CurrencySymbol;
            getMeetingDetailOutput.IsMasterProduct = IsMasterProduct;
            getMeetingDetailOutput.IsExhibitorsExist = IsExhibitorsExist;
            getMeetingDetailOutput.HasSessions = HasSessions;
            getMeetingDetailOutput.AllowRegistrationOfOthers = AllowRegistrationOfOthers;
            getMeetingDetailOutput.Keywords = Keywords;
            getMeetingDetailOutput.SEOTitleContent = SEOTitleContent;
            getMeetingDetailOutput.SEODescriptionContent = SEODescriptionContent;
            getMeetingDetailOutput.SEOKeywordsContent = SEOKeywordsContent;
            getMeetingDetailOutput.SEOTwitterUsername = SEOTwitterUsername;
            getMeetingDetailOutput.LargeImageFileName = LargeImageFileName;
            getMeetingDetailOutput.PageURLMask = PageURLMask;
            getMeetingDetailOutput.OperationResult = OperationResult;
            getMeetingDetailOutput.RedirectProductID = RedirectProductID;
            getMeetingDetailOutput.InviteOnly = InviteOnly;
            getMeetingDetailOutput.CourseCode = CourseCode;
            getMeetingDetailOutput.operationResult = operationResult;
            return getMeetingDetailOutput;
        }

        #endregion

        #region Primitive Properties

        /// <summary>
        /// There are no comments for Property InternalKey in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();

        /// <summary>
        /// There are no comments for Property NavigationKey in the schema.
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
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();

        /// <summary>
        /// There are no comments for Property ProductID in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                if (_ProductID != value)
                {
                    OnProductIDChanging(value);
                    ReportPropertyChanging("ProductID");
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                    OnProductIDChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ProductID;
        partial void OnProductIDChanging(Nullable<global::System.Int64> value);
        partial void OnProductIDChanged();

        /// <summary>
        /// There are no comments for Property ProductCode in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductCode
        {
            get
            {
                return _ProductCode;
            }
            set
            {
                if (_ProductCode != value)
                {
                    OnProductCodeChanging(value);
                    ReportPropertyChanging("ProductCode");
                    _ProductCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductCode");
                    OnProductCodeChanged();
                }
            }
        }
        private global::System.String _ProductCode;
        partial void OnProductCodeChanging(global::System.String value);
        partial void OnProductCodeChanged();

        /// <summary>
        /// There are no comments for Property ProductName in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductName
        {
            get
            {
                return _ProductName;
            }
            set
            {
                if (_ProductName != value)
                {
                    OnProductNameChanging(value);
                    ReportPropertyChanging("ProductName");
                    _ProductName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductName");
                    OnProductNameChanged();
                }
            }
        }
        private global::System.String _ProductName;
        partial void OnProductNameChanging(global::System.String value);
        partial void OnProductNameChanged();

        /// <summary>
        /// There are no comments for Property Cancelled in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Boolean Cancelled
        {
            get
            {
                return _Cancelled;
            }
            set
            {
                if (_Cancelled != value)
                {
                    OnCancelledChanging(value);
                    ReportPropertyChanging("Cancelled");
                    _Cancelled = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Cancelled");
                    OnCancelledChanged();
                }
            }
        }
        private global::System.Boolean _Cancelled;
        partial void OnCancelledChanging(global::System.Boolean value);
        partial void OnCancelledChanged();

        /// <summary>
        /// There are no comments for Property AvailableForWaitlist in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Boolean AvailableForWaitlist
        {
            get
            {
                return _AvailableForWaitlist;
            }
            set
            {
                if (_AvailableForWaitlist != value)
                {
                    OnAvailableForWaitlistChanging(value);
                    ReportPropertyChanging("AvailableForWaitlist");
                    _AvailableForWaitlist = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableForWaitlist");
                    OnAvailableForWaitlistChanged();
                }
            }
        }
        private global::System.Boolean _AvailableForWaitlist;
        partial void OnAvailableForWaitlistChanging(global::System.Boolean value);
        partial void OnAvailableForWaitlistChanged();

        /// <summary>
        /// There are no comments for Property MembersOnly in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Boolean MembersOnly
        {
            get
            {
                return _MembersOnly;
            }
            set
            {
                if (_MembersOnly != value)
                {
                    OnMembersOnlyChanging(value);
                    ReportPropertyChanging("MembersOnly");
                    _MembersOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembersOnly");
                    OnMembersOnlyChanged();
                }
            }
        }
        private global::System.Boolean _MembersOnly;
        partial void OnMembersOnlyChanging(global::System.Boolean value);
        partial void OnMembersOnlyChanged();

        /// <summary>
        /// There are no comments for Property IsSimpleMeeting in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Boolean IsSimpleMeeting
        {
            get
            {
                return _IsSimpleMeeting;
            }
            set
            {
                if (_IsSimpleMeeting != value)
                {
                    OnIsSimpleMeetingChanging(value);
                    ReportPropertyChanging("IsSimpleMeeting");
                    _IsSimpleMeeting = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsSimpleMeeting");
                    OnIsSimpleMeetingChanged();
                }
            }
        }
        private global::System.Boolean _IsSimpleMeeting;
        partial void OnIsSimpleMeetingChanging(global::System.Boolean value);
        partial void OnIsSimpleMeetingChanged();

        /// <summary>
        /// There are no comments for Property MeetingBeginDate in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> MeetingBeginDate
        {
            get
            {
                return _MeetingBeginDate;
            }
            set
            {
                if (_MeetingBeginDate != value)
                {
                    OnMeetingBeginDateChanging(value);
                    ReportPropertyChanging("MeetingBeginDate");
                    _MeetingBeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingBeginDate");
                    OnMeetingBeginDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _MeetingBeginDate;
        partial void OnMeetingBeginDateChanging(Nullable<global::System.DateTime> value);
        partial void OnMeetingBeginDateChanged();

        /// <summary>
        /// There are no comments for Property MeetingEndDate in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> MeetingEndDate
        {
            get
            {
                return _MeetingEndDate;
            }
            set
            {
                if (_MeetingEndDate != value)
                {
                    OnMeetingEndDateChanging(value);
                    ReportPropertyChanging("MeetingEndDate");
                    _MeetingEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingEndDate");
                    OnMeetingEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _MeetingEndDate;
        partial void OnMeetingEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnMeetingEndDateChanged();

        /// <summary>
        /// There are no comments for Property Location in the schema.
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
                    OnLocationChanging(value);
                    ReportPropertyChanging("Location");
                    _Location = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Location");
                    OnLocationChanged();
                }
            }
        }
        private global::System.String _Location;
        partial void OnLocationChanging(global::System.String value);
        partial void OnLocationChanged();

        /// <summary>
        /// There are no comments for Property FacilityAddress in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FacilityAddress
        {
            get
            {
                return _FacilityAddress;
            }
            set
            {
                if (_FacilityAddress != value)
                {
                    OnFacilityAddressChanging(value);
                    ReportPropertyChanging("FacilityAddress");
                    _FacilityAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FacilityAddress");
                    OnFacilityAddressChanged();
                }
            }
        }
        private global::System.String _FacilityAddress;
        partial void OnFacilityAddressChanging(global::System.String value);
        partial void OnFacilityAddressChanged();

        /// <summary>
        /// There are no comments for Property LimitedSeatsThreshold in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int16> LimitedSeatsThreshold
        {
            get
            {
                return _LimitedSeatsThreshold;
            }
            set
            {
                if (_LimitedSeatsThreshold != value)
                {
                    OnLimitedSeatsThresholdChanging(value);
                    ReportPropertyChanging("LimitedSeatsThreshold");
                    _LimitedSeatsThreshold = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LimitedSeatsThreshold");
                    OnLimitedSeatsThresholdChanged();
                }
            }
        }
        private Nullable<global::System.Int16> _LimitedSeatsThreshold;
        partial void OnLimitedSeatsThresholdChanging(Nullable<global::System.Int16> value);
        partial void OnLimitedSeatsThresholdChanged();

        /// <summary>
        /// There are no comments for Property SoldOut in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Boolean SoldOut
        {
            get
            {
                return _SoldOut;
            }
            set
            {
                if (_SoldOut != value)
                {
                    OnSoldOutChanging(value);
                    ReportPropertyChanging("SoldOut");
                    _SoldOut = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SoldOut");
                    OnSoldOutChanged();
                }
            }
        }
        private global::System.Boolean _SoldOut;
        partial void OnSoldOutChanging(global::System.Boolean value);
        partial void OnSoldOutChanged();

        /// <summary>
        /// There are no comments for Property TimeZone in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String TimeZone
        {
            get
            {
                return _TimeZone;
            }
            set
            {
                if (_TimeZone != value)
                {
                    OnTimeZoneChanging(value);
                    ReportPropertyChanging("TimeZone");
                    _TimeZone = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TimeZone");
                    OnTimeZoneChanged();
                }
            }
        }
        private global::System.String _TimeZone;
        partial void OnTimeZoneChanging(global::System.String value);
        partial void OnTimeZoneChanged();

        /// <summary>
        /// There are no comments for Property EventFormat in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String EventFormat
        {
            get
            {
                return _EventFormat;
            }
            set
            {
                if (_EventFormat != value)
                {
                    OnEventFormatChanging(value);
                    ReportPropertyChanging("EventFormat");
                    _EventFormat = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EventFormat");
                    OnEventFormatChanged();
                }
            }
        }
        private global::System.String _EventFormat;
        partial void OnEventFormatChanging(global::System.String value);
        partial void OnEventFormatChanged();

        /// <summary>
        /// There are no comments for Property ShortDescription in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ShortDescription
        {
            get
            {
                return _ShortDescription;
            }
            set
            {
                if (_ShortDescription != value)
                {
                    OnShortDescriptionChanging(value);
                    ReportPropertyChanging("ShortDescription");
                    _ShortDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortDescription");
                    OnShortDescriptionChanged();
                }
            }
        }
        private global::System.String _ShortDescription;
        partial void OnShortDescriptionChanging(global::System.String value);
        partial void OnShortDescriptionChanged();

        /// <summary>
        /// There are no comments for Property LongDescription in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LongDescription
        {
            get
            {
                return _LongDescription;
            }
            set
            {
                if (_LongDescription != value)
                {
                    OnLongDescriptionChanging(value);
                    ReportPropertyChanging("LongDescription");
                    _LongDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LongDescription");
                    OnLongDescriptionChanged();
                }
            }
        }
        private global::System.String _LongDescription;
        partial void OnLongDescriptionChanging(global::System.String value);
        partial void OnLongDescriptionChanged();

        /// <summary>
        /// There are no comments for Property RegistrationOpenDate in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> RegistrationOpenDate
        {
            get
            {
                return _RegistrationOpenDate;
            }
            set
            {
                if (_RegistrationOpenDate != value)
                {
                    OnRegistrationOpenDateChanging(value);
                    ReportPropertyChanging("RegistrationOpenDate");
                    _RegistrationOpenDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RegistrationOpenDate");
                    OnRegistrationOpenDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _RegistrationOpenDate;
        partial void OnRegistrationOpenDateChanging(Nullable<global::System.DateTime> value);
        partial void OnRegistrationOpenDateChanged();

        /// <summary>
        /// There are no comments for Property RegistrationCloseDate in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> RegistrationCloseDate
        {
            get
            {
                return _RegistrationCloseDate;
            }
            set
            {
                if (_RegistrationCloseDate != value)
                {
                    OnRegistrationCloseDateChanging(value);
                    ReportPropertyChanging("RegistrationCloseDate");
                    _RegistrationCloseDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RegistrationCloseDate");
                    OnRegistrationCloseDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _RegistrationCloseDate;
        partial void OnRegistrationCloseDateChanging(Nullable<global::System.DateTime> value);
        partial void OnRegistrationCloseDateChanged();

        /// <summary>
        /// There are no comments for Property IsAlreadyRegistered in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Boolean IsAlreadyRegistered
        {
            get
            {
                return _IsAlreadyRegistered;
            }
            set
            {
                if (_IsAlreadyRegistered != value)
                {
                    OnIsAlreadyRegisteredChanging(value);
                    ReportPropertyChanging("IsAlreadyRegistered");
                    _IsAlreadyRegistered = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsAlreadyRegistered");
                    OnIsAlreadyRegisteredChanged();
                }
            }
        }
        private global::System.Boolean _IsAlreadyRegistered;
        partial void OnIsAlreadyRegisteredChanging(global::System.Boolean value);
        partial void OnIsAlreadyRegisteredChanged();

        /// <summary>
        /// There are no comments for Property TimeOffset in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String TimeOffset
        {
            get
            {
                return _TimeOffset;
            }
            set
            {
                if (_TimeOffset != value)
                {
                    OnTimeOffsetChanging(value);
                    ReportPropertyChanging("TimeOffset");
                    _TimeOffset = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TimeOffset");
                    OnTimeOffsetChanged();
                }
            }
        }
        private global::System.String _TimeOffset;
        partial void OnTimeOffsetChanging(global::System.String value);
        partial void OnTimeOffsetChanged();

        /// <summary>
        /// There are no comments for Property AllowGroupPurchase in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AllowGroupPurchase
        {
            get
            {
                return _AllowGroupPurchase;
            }
            set
            {
                if (_AllowGroupPurchase != value)
                {
                    OnAllowGroupPurchaseChanging(value);
                    ReportPropertyChanging("AllowGroupPurchase");
                    _AllowGroupPurchase = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowGroupPurchase");
                    OnAllowGroupPurchaseChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _AllowGroupPurchase;
        partial void OnAllowGroupPurchaseChanging(Nullable<global::System.Boolean> value);
        partial void OnAllowGroupPurchaseChanged();

        /// <summary>
        /// There are no comments for Property TimeZoneID in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String TimeZoneID
        {
            get
            {
                return _TimeZoneID;
            }
            set
            {
                if (_TimeZoneID != value)
                {
                    OnTimeZoneIDChanging(value);
                    ReportPropertyChanging("TimeZoneID");
                    _TimeZoneID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TimeZoneID");
                    OnTimeZoneIDChanged();
                }
            }
        }
        private global::System.String _TimeZoneID;
        partial void OnTimeZoneIDChanging(global::System.String value);
        partial void OnTimeZoneIDChanged();

        /// <summary>
        /// There are no comments for Property AddToCart in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AddToCart
        {
            get
            {
                return _AddToCart;
            }
            set
            {
                if (_AddToCart != value)
                {
                    OnAddToCartChanging(value);
                    ReportPropertyChanging("AddToCart");
                    _AddToCart = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddToCart");
                    OnAddToCartChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _AddToCart;
        partial void OnAddToCartChanging(Nullable<global::System.Boolean> value);
        partial void OnAddToCartChanged();

        /// <summary>
        /// There are no comments for Property ListPrice in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> ListPrice
        {
            get
            {
                return _ListPrice;
            }
            set
            {
                if (_ListPrice != value)
                {
                    OnListPriceChanging(value);
                    ReportPropertyChanging("ListPrice");
                    _ListPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListPrice");
                    OnListPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _ListPrice;
        partial void OnListPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnListPriceChanged();

        /// <summary>
        /// There are no comments for Property ListSalePrice in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> ListSalePrice
        {
            get
            {
                return _ListSalePrice;
            }
            set
            {
                if (_ListSalePrice != value)
                {
                    OnListSalePriceChanging(value);
                    ReportPropertyChanging("ListSalePrice");
                    _ListSalePrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListSalePrice");
                    OnListSalePriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _ListSalePrice;
        partial void OnListSalePriceChanging(Nullable<global::System.Decimal> value);
        partial void OnListSalePriceChanged();

        /// <summary>
        /// There are no comments for Property MemberPrice in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> MemberPrice
        {
            get
            {
                return _MemberPrice;
            }
            set
            {
                if (_MemberPrice != value)
                {
                    OnMemberPriceChanging(value);
                    ReportPropertyChanging("MemberPrice");
                    _MemberPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberPrice");
                    OnMemberPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _MemberPrice;
        partial void OnMemberPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnMemberPriceChanged();

        /// <summary>
        /// There are no comments for Property MemberSalePrice in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> MemberSalePrice
        {
            get
            {
                return _MemberSalePrice;
            }
            set
            {
                if (_MemberSalePrice != value)
                {
                    OnMemberSalePriceChanging(value);
                    ReportPropertyChanging("MemberSalePrice");
                    _MemberSalePrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberSalePrice");
                    OnMemberSalePriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _MemberSalePrice;
        partial void OnMemberSalePriceChanging(Nullable<global::System.Decimal> value);
        partial void OnMemberSalePriceChanged();

        /// <summary>
        /// There are no comments for Property YourPrice in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> YourPrice
        {
            get
            {
                return _YourPrice;
            }
            set
            {
                if (_YourPrice != value)
                {
                    OnYourPriceChanging(value);
                    ReportPropertyChanging("YourPrice");
                    _YourPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPrice");
                    OnYourPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _YourPrice;
        partial void OnYourPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnYourPriceChanged();

        /// <summary>
        /// There are no comments for Property YourSalePrice in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> YourSalePrice
        {
            get
            {
                return _YourSalePrice;
            }
            set
            {
                if (_YourSalePrice != value)
                {
                    OnYourSalePriceChanging(value);
                    ReportPropertyChanging("YourSalePrice");
                    _YourSalePrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourSalePrice");
                    OnYourSalePriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _YourSalePrice;
        partial void OnYourSalePriceChanging(Nullable<global::System.Decimal> value);
        partial void OnYourSalePriceChanged();

        /// <summary>
        /// There are no comments for Property SalePriceEndDate in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> SalePriceEndDate
        {
            get
            {
                return _SalePriceEndDate;
            }
            set
            {
                if (_SalePriceEndDate != value)
                {
                    OnSalePriceEndDateChanging(value);
                    ReportPropertyChanging("SalePriceEndDate");
                    _SalePriceEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SalePriceEndDate");
                    OnSalePriceEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _SalePriceEndDate;
        partial void OnSalePriceEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnSalePriceEndDateChanged();

        /// <summary>
        /// There are no comments for Property CurrencySymbol in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CurrencySymbol
        {
            get
            {
                return _CurrencySymbol;
            }
            set
            {
                if (_CurrencySymbol != value)
                {
                    OnCurrencySymbolChanging(value);
                    ReportPropertyChanging("CurrencySymbol");
                    _CurrencySymbol = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencySymbol");
                    OnCurrencySymbolChanged();
                }
            }
        }
        private global::System.String _CurrencySymbol;
        partial void OnCurrencySymbolChanging(global::System.String value);
        partial void OnCurrencySymbolChanged();

        /// <summary>
        /// There are no comments for Property IsMasterProduct in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsMasterProduct
        {
            get
            {
                return _IsMasterProduct;
            }
            set
            {
                if (_IsMasterProduct != value)
                {
                    OnIsMasterProductChanging(value);
                    ReportPropertyChanging("IsMasterProduct");
                    _IsMasterProduct = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsMasterProduct");
                    OnIsMasterProductChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsMasterProduct;
        partial void OnIsMasterProductChanging(Nullable<global::System.Boolean> value);
        partial void OnIsMasterProductChanged();

        /// <summary>
        /// There are no comments for Property IsExhibitorsExist in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsExhibitorsExist
        {
            get
            {
                return _IsExhibitorsExist;
            }
            set
            {
                if (_IsExhibitorsExist != value)
                {
                    OnIsExhibitorsExistChanging(value);
                    ReportPropertyChanging("IsExhibitorsExist");
                    _IsExhibitorsExist = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsExhibitorsExist");
                    OnIsExhibitorsExistChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsExhibitorsExist;
        partial void OnIsExhibitorsExistChanging(Nullable<global::System.Boolean> value);
        partial void OnIsExhibitorsExistChanged();

        /// <summary>
        /// There are no comments for Property HasSessions in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Boolean HasSessions
        {
            get
            {
                return _HasSessions;
            }
            set
            {
                if (_HasSessions != value)
                {
                    OnHasSessionsChanging(value);
                    ReportPropertyChanging("HasSessions");
                    _HasSessions = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("HasSessions");
                    OnHasSessionsChanged();
                }
            }
        }
        private global::System.Boolean _HasSessions;
        partial void OnHasSessionsChanging(global::System.Boolean value);
        partial void OnHasSessionsChanged();

        /// <summary>
        /// There are no comments for Property AllowRegistrationOfOthers in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AllowRegistrationOfOthers
        {
            get
            {
                return _AllowRegistrationOfOthers;
            }
            set
            {
                if (_AllowRegistrationOfOthers != value)
                {
                    OnAllowRegistrationOfOthersChanging(value);
                    ReportPropertyChanging("AllowRegistrationOfOthers");
                    _AllowRegistrationOfOthers = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowRegistrationOfOthers");
                    OnAllowRegistrationOfOthersChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _AllowRegistrationOfOthers;
        partial void OnAllowRegistrationOfOthersChanging(Nullable<global::System.Boolean> value);
        partial void OnAllowRegistrationOfOthersChanged();

        /// <summary>
        /// There are no comments for Property Keywords in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Keywords
        {
            get
            {
                return _Keywords;
            }
            set
            {
                if (_Keywords != value)
                {
                    OnKeywordsChanging(value);
                    ReportPropertyChanging("Keywords");
                    _Keywords = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Keywords");
                    OnKeywordsChanged();
                }
            }
        }
        private global::System.String _Keywords;
        partial void OnKeywordsChanging(global::System.String value);
        partial void OnKeywordsChanged();

        /// <summary>
        /// There are no comments for Property SEOTitleContent in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SEOTitleContent
        {
            get
            {
                return _SEOTitleContent;
            }
            set
            {
                if (_SEOTitleContent != value)
                {
                    OnSEOTitleContentChanging(value);
                    ReportPropertyChanging("SEOTitleContent");
                    _SEOTitleContent = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SEOTitleContent");
                    OnSEOTitleContentChanged();
                }
            }
        }
        private global::System.String _SEOTitleContent;
        partial void OnSEOTitleContentChanging(global::System.String value);
        partial void OnSEOTitleContentChanged();

        /// <summary>
        /// There are no comments for Property SEODescriptionContent in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SEODescriptionContent
        {
            get
            {
                return _SEODescriptionContent;
            }
            set
            {
                if (_SEODescriptionContent != value)
                {
                    OnSEODescriptionContentChanging(value);
                    ReportPropertyChanging("SEODescriptionContent");
                    _SEODescriptionContent = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SEODescriptionContent");
                    OnSEODescriptionContentChanged();
                }
            }
        }
        private global::System.String _SEODescriptionContent;
        partial void OnSEODescriptionContentChanging(global::System.String value);
        partial void OnSEODescriptionContentChanged();

        /// <summary>
        /// There are no comments for Property SEOKeywordsContent in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SEOKeywordsContent
        {
            get
            {
                return _SEOKeywordsContent;
            }
            set
            {
                if (_SEOKeywordsContent != value)
                {
                    OnSEOKeywordsContentChanging(value);
                    ReportPropertyChanging("SEOKeywordsContent");
                    _SEOKeywordsContent = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SEOKeywordsContent");
                    OnSEOKeywordsContentChanged();
                }
            }
        }
        private global::System.String _SEOKeywordsContent;
        partial void OnSEOKeywordsContentChanging(global::System.String value);
        partial void OnSEOKeywordsContentChanged();

        /// <summary>
        /// There are no comments for Property SEOTwitterUsername in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SEOTwitterUsername
        {
            get
            {
                return _SEOTwitterUsername;
            }
            set
            {
                if (_SEOTwitterUsername != value)
                {
                    OnSEOTwitterUsernameChanging(value);
                    ReportPropertyChanging("SEOTwitterUsername");
                    _SEOTwitterUsername = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SEOTwitterUsername");
                    OnSEOTwitterUsernameChanged();
                }
            }
        }
        private global::System.String _SEOTwitterUsername;
        partial void OnSEOTwitterUsernameChanging(global::System.String value);
        partial void OnSEOTwitterUsernameChanged();

        /// <summary>
        /// There are no comments for Property LargeImageFileName in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LargeImageFileName
        {
            get
            {
                return _LargeImageFileName;
            }
            set
            {
                if (_LargeImageFileName != value)
                {
                    OnLargeImageFileNameChanging(value);
                    ReportPropertyChanging("LargeImageFileName");
                    _LargeImageFileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LargeImageFileName");
                    OnLargeImageFileNameChanged();
                }
            }
        }
        private global::System.String _LargeImageFileName;
        partial void OnLargeImageFileNameChanging(global::System.String value);
        partial void OnLargeImageFileNameChanged();

        /// <summary>
        /// There are no comments for Property PageURLMask in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PageURLMask
        {
            get
            {
                return _PageURLMask;
            }
            set
            {
                if (_PageURLMask != value)
                {
                    OnPageURLMaskChanging(value);
                    ReportPropertyChanging("PageURLMask");
                    _PageURLMask = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PageURLMask");
                    OnPageURLMaskChanged();
                }
            }
        }
        private global::System.String _PageURLMask;
        partial void OnPageURLMaskChanging(global::System.String value);
        partial void OnPageURLMaskChanged();

        /// <summary>
        /// There are no comments for Property OperationResult in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> OperationResult
        {
            get
            {
                return _OperationResult;
            }
            set
            {
                if (_OperationResult != value)
                {
                    OnOperationResultChanging(value);
                    ReportPropertyChanging("OperationResult");
                    _OperationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OperationResult");
                    OnOperationResultChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _OperationResult;
        partial void OnOperationResultChanging(Nullable<global::System.Int32> value);
        partial void OnOperationResultChanged();

        /// <summary>
        /// There are no comments for Property RedirectProductID in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> RedirectProductID
        {
            get
            {
                return _RedirectProductID;
            }
            set
            {
                if (_RedirectProductID != value)
                {
                    OnRedirectProductIDChanging(value);
                    ReportPropertyChanging("RedirectProductID");
                    _RedirectProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RedirectProductID");
                    OnRedirectProductIDChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _RedirectProductID;
        partial void OnRedirectProductIDChanging(Nullable<global::System.Int32> value);
        partial void OnRedirectProductIDChanged();

        /// <summary>
        /// There are no comments for Property InviteOnly in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Boolean InviteOnly
        {
            get
            {
                return _InviteOnly;
            }
            set
            {
                if (_InviteOnly != value)
                {
                    OnInviteOnlyChanging(value);
                    ReportPropertyChanging("InviteOnly");
                    _InviteOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("InviteOnly");
                    OnInviteOnlyChanged();
                }
            }
        }
        private global::System.Boolean _InviteOnly;
        partial void OnInviteOnlyChanging(global::System.Boolean value);
        partial void OnInviteOnlyChanged();

        /// <summary>
        /// There are no comments for Property CourseCode in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CourseCode
        {
            get
            {
                return _CourseCode;
            }
            set
            {
                if (_CourseCode != value)
                {
                    OnCourseCodeChanging(value);
                    ReportPropertyChanging("CourseCode");
                    _CourseCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CourseCode");
                    OnCourseCodeChanged();
                }
            }
        }
        private global::System.String _CourseCode;
        partial void OnCourseCodeChanging(global::System.String value);
        partial void OnCourseCodeChanged();

        /// <summary>
        /// There are no comments for Property operationResult in the schema.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingDetailOutputRotatingImagesToImageItem", "ImageItem")]
        [XmlArray("RotatingImages")]
        [XmlArrayItem(ElementName = "ImageItem", Type = typeof(ImageItem))]
        [SoapIgnore()]
        public EntityCollection<ImageItem> RotatingImages
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ImageItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputRotatingImagesToImageItem", "ImageItem");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ImageItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputRotatingImagesToImageItem", "ImageItem", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingDetailOutputMeetingCategoryImagesToImageItem", "ImageItem")]
        [XmlArray("MeetingCategoryImages")]
        [XmlArrayItem(ElementName = "ImageItem", Type = typeof(ImageItem))]
        [SoapIgnore()]
        public EntityCollection<ImageItem> MeetingCategoryImages
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ImageItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputMeetingCategoryImagesToImageItem", "ImageItem");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ImageItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputMeetingCategoryImagesToImageItem", "ImageItem", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingDetailOutputRelatedFilesToProductRelatedFile", "ProductRelatedFile")]
        [XmlArray("RelatedFiles")]
        [XmlArrayItem(ElementName = "ProductRelatedFile", Type = typeof(ProductRelatedFile))]
        [SoapIgnore()]
        public EntityCollection<ProductRelatedFile> RelatedFiles
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductRelatedFile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputRelatedFilesToProductRelatedFile", "ProductRelatedFile");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductRelatedFile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputRelatedFilesToProductRelatedFile", "ProductRelatedFile", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingDetailOutputCreditsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputCeCreditItem")]
        [XmlArray("Credits")]
        [XmlArrayItem(ElementName = "GetMeetingCalendarOutputCeCreditItem", Type = typeof(GetMeetingCalendarOutputCeCreditItem))]
        [SoapIgnore()]
        public EntityCollection<GetMeetingCalendarOutputCeCreditItem> Credits
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMeetingCalendarOutputCeCreditItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputCreditsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputCeCreditItem");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMeetingCalendarOutputCeCreditItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputCreditsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputCeCreditItem", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingDetailOutputRelatedCustomersToProductRelatedCustomer", "ProductRelatedCustomer")]
        [XmlArray("RelatedCustomers")]
        [XmlArrayItem(ElementName = "ProductRelatedCustomer", Type = typeof(ProductRelatedCustomer))]
        [SoapIgnore()]
        public EntityCollection<ProductRelatedCustomer> RelatedCustomers
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductRelatedCustomer>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputRelatedCustomersToProductRelatedCustomer", "ProductRelatedCustomer");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductRelatedCustomer>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputRelatedCustomersToProductRelatedCustomer", "ProductRelatedCustomer", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingDetailOutputRelatedLinksToProductRelatedLink", "ProductRelatedLink")]
        [XmlArray("RelatedLinks")]
        [XmlArrayItem(ElementName = "ProductRelatedLink", Type = typeof(ProductRelatedLink))]
        [SoapIgnore()]
        public EntityCollection<ProductRelatedLink> RelatedLinks
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductRelatedLink>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputRelatedLinksToProductRelatedLink", "ProductRelatedLink");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductRelatedLink>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputRelatedLinksToProductRelatedLink", "ProductRelatedLink", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingDetailOutputMeetingQuantityDiscountsToProductQuantityDiscount", "ProductQuantityDiscount")]
        [XmlArray("MeetingQuantityDiscounts")]
        [XmlArrayItem(ElementName = "ProductQuantityDiscount", Type = typeof(ProductQuantityDiscount))]
        [SoapIgnore()]
        public EntityCollection<ProductQuantityDiscount> MeetingQuantityDiscounts
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductQuantityDiscount>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputMeetingQuantityDiscountsToProductQuantityDiscount", "ProductQuantityDiscount");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductQuantityDiscount>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputMeetingQuantityDiscountsToProductQuantityDiscount", "ProductQuantityDiscount", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingDetailOutputMeetingSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "ProductSEOAdditionalMetadataItem")]
        [XmlArray("MeetingSEOAdditionalMetadata")]
        [XmlArrayItem(ElementName = "ProductSEOAdditionalMetadataItem", Type = typeof(ProductSEOAdditionalMetadataItem))]
        [SoapIgnore()]
        public EntityCollection<ProductSEOAdditionalMetadataItem> MeetingSEOAdditionalMetadata
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductSEOAdditionalMetadataItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputMeetingSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "ProductSEOAdditionalMetadataItem");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductSEOAdditionalMetadataItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputMeetingSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "ProductSEOAdditionalMetadataItem", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingDetailOutputCourseRelatedProductToOBNORACourseRelatedProduct", "OBNORACourseRelatedProduct")]
        [XmlArray("CourseRelatedProduct")]
        [XmlArrayItem(ElementName = "OBNORACourseRelatedProduct", Type = typeof(OBNORACourseRelatedProduct))]
        [SoapIgnore()]
        public EntityCollection<OBNORACourseRelatedProduct> CourseRelatedProduct
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<OBNORACourseRelatedProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputCourseRelatedProductToOBNORACourseRelatedProduct", "OBNORACourseRelatedProduct");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<OBNORACourseRelatedProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingDetailOutputCourseRelatedProductToOBNORACourseRelatedProduct", "OBNORACourseRelatedProduct", value);
                }
            }
        }

        #endregion
        
    }
}

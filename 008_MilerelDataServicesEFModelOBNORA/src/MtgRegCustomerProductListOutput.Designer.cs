using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MtgRegCustomerProductListOutput")]
    public partial class MtgRegCustomerProductListOutput : BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new MtgRegCustomerProductListOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="YourPriceRateStructure">Initial value of the YourPriceRateStructure property.</param>
        /// <param name="YourPriceRateCode">Initial value of the YourPriceRateCode property.</param>
        /// <param name="YourPrice">Initial value of the YourPrice property.</param>
        /// <param name="YourRateCodeDescr">Initial value of the YourRateCodeDescr property.</param>
        /// <param name="YourRateStructureDescr">Initial value of the YourRateStructureDescr property.</param>
        /// <param name="ShortDescription">Initial value of the ShortDescription property.</param>
        /// <param name="LongDescription">Initial value of the LongDescription property.</param>
        /// <param name="Location">Initial value of the Location property.</param>
        /// <param name="ProductName">Initial value of the ProductName property.</param>
        /// <param name="MeetingBeginDate">Initial value of the MeetingBeginDate property.</param>
        /// <param name="MeetingEndDate">Initial value of the MeetingEndDate property.</param>
        /// <param name="TimeZoneID">Initial value of the TimeZoneID property.</param>
        /// <param name="IsDailyProductExists">Initial value of the IsDailyProductExists property.</param>
        /// <param name="GroupProductID">Initial value of the GroupProductID property.</param>
        /// <param name="ListPrice">Initial value of the ListPrice property.</param>
        /// <param name="MemberPrice">Initial value of the MemberPrice property.</param>
        /// <param name="CurrencySymbol">Initial value of the CurrencySymbol property.</param>
        /// <param name="Precision">Initial value of the Precision property.</param>
        /// <param name="QualifiedRateStructures">Initial value of the QualifiedRateStructures property.</param>
        /// <param name="DisplayBadgePreview">Initial value of the DisplayBadgePreview property.</param>
        /// <param name="BadgePreviewFormat">Initial value of the BadgePreviewFormat property.</param>
        /// <param name="MeetingBadgeConfigID">Initial value of the MeetingBadgeConfigID property.</param>
        /// <param name="TotalFreeBadges">Initial value of the TotalFreeBadges property.</param>
        /// <param name="TimeZone">Initial value of the TimeZone property.</param>
        /// <param name="IsSimpleMeeting">Initial value of the IsSimpleMeeting property.</param>
        /// <param name="QuestionaireTitle">Initial value of the QuestionaireTitle property.</param>
        /// <param name="SupportedDailyRates">Initial value of the SupportedDailyRates property.</param>
        /// <param name="DisplaySpecialNeeds">Initial value of the DisplaySpecialNeeds property.</param>
        /// <param name="DisplayEmergencyContact">Initial value of the DisplayEmergencyContact property.</param>
        /// <param name="DisplayContactInformation">Initial value of the DisplayContactInformation property.</param>
        /// <param name="IsAlreadyRegistered">Initial value of the IsAlreadyRegistered property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="FacilityAddress">Initial value of the FacilityAddress property.</param>
        /// <param name="TwitterHashTag">Initial value of the TwitterHashTag property.</param>
        /// <param name="OrderCurrencyCode">Initial value of the OrderCurrencyCode property.</param>
        /// <param name="OrderAmount">Initial value of the OrderAmount property.</param>
        /// <param name="OrderRateCode">Initial value of the OrderRateCode property.</param>
        /// <param name="OrderRateStructure">Initial value of the OrderRateStructure property.</param>
        /// <param name="FacilityName">Initial value of the FacilityName property.</param>
        /// <param name="RegistrationEndDate">Initial value of the RegistrationEndDate property.</param>
        /// <param name="MembersOnly">Initial value of the MembersOnly property.</param>
        /// <param name="ShowEmployeesToNonManagersFlag">Initial value of the ShowEmployeesToNonManagersFlag property.</param>
        /// <param name="AllowGroupPurchase">Initial value of the AllowGroupPurchase property.</param>
        /// <param name="AllowRegistrationOfOthers">Initial value of the AllowRegistrationOfOthers property.</param>
        /// <param name="IncludedPackage">Initial value of the IncludedPackage property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MtgRegCustomerProductListOutput CreateMtgRegCustomerProductListOutput(global::System.String @InternalKey, global::System.String @NavigationKey, global::System.String @YourPriceRateStructure, global::System.String @YourPriceRateCode, global::System.Decimal @YourPrice, global::System.String @YourRateCodeDescr, global::System.String @YourRateStructureDescr, global::System.String @ShortDescription, global::System.String @LongDescription, global::System.String @Location, global::System.String @ProductName, global::System.DateTime @MeetingBeginDate, global::System.DateTime @MeetingEndDate, global::System.String @TimeZoneID, global::System.Boolean @IsDailyProductExists, global::System.Int64 @GroupProductID, global::System.Decimal @ListPrice, global::System.Decimal @MemberPrice, global::System.String @CurrencySymbol, global::System.Int16 @Precision, global::System.String @QualifiedRateStructures, global::System.Boolean @DisplayBadgePreview, global::System.String @BadgePreviewFormat, global::System.Int64 @MeetingBadgeConfigID, global::System.Int32 @TotalFreeBadges, global::System.String @TimeZone, global::System.Boolean @IsSimpleMeeting, global::System.String @QuestionaireTitle, global::System.String @SupportedDailyRates, global::System.Boolean @DisplaySpecialNeeds, global::System.Boolean @DisplayEmergencyContact, global::System.Boolean @DisplayContactInformation, global::System.Boolean @IsAlreadyRegistered, global::System.String @OrderNumber, global::System.Int32 @OrderLineNumber, global::System.String @FacilityAddress, global::System.String @TwitterHashTag, global::System.String @OrderCurrencyCode, global::System.Decimal @OrderAmount, global::System.String @OrderRateCode, global::System.String @OrderRateStructure, global::System.String @FacilityName, global::System.DateTime @RegistrationEndDate, global::System.Boolean @MembersOnly, global::System.Boolean @ShowEmployeesToNonManagersFlag, global::System.Boolean @AllowGroupPurchase, global::System.Boolean @AllowRegistrationOfOthers, global::System.String @IncludedPackage, global::System.Boolean @operationResult)
        {
            MtgRegCustomerProductListOutput mtgRegCustomerProductListOutput = new MtgRegCustomerProductListOutput();
            mtgRegCustomerProductListOutput.InternalKey = @InternalKey;
            mtgRegCustomerProductListOutput.NavigationKey = @NavigationKey;
            mtgRegCustomerProductListOutput.YourPriceRateStructure = @YourPriceRateStructure;
            mtgRegCustomerProductListOutput.YourPriceRateCode = @YourPriceRateCode;
            mtgRegCustomerProductListOutput.YourPrice = @YourPrice;
            mtgRegCustomerProductListOutput.YourRateCodeDescr = @YourRateCodeDescr;
            mtgRegCustomerProductListOutput.YourRateStructureDescr = @YourRateStructureDescr;
            mtgRegCustomerProductListOutput.ShortDescription = @ShortDescription;
            mtgRegCustomerProductListOutput.LongDescription = @LongDescription;
            mtgRegCustomerProductListOutput.Location = @Location;
            mtgRegCustomerProductListOutput.ProductName = @ProductName;
            mtgRegCustomerProductListOutput.MeetingBeginDate = @MeetingBeginDate;
            mtgRegCustomerProductListOutput.MeetingEndDate = @MeetingEndDate;
            mtgRegCustomerProductListOutput.TimeZoneID = @TimeZoneID;
            mtgRegCustomerProductListOutput.IsDailyProductExists = @IsDailyProductExists;
            mtgRegCustomerProductListOutput.GroupProductID = @GroupProductID;
            mtgRegCustomerProductListOutput.ListPrice = @ListPrice;
            mtgRegCustomerProductListOutput.MemberPrice = @MemberPrice;
            mtgRegCustomerProductListOutput.CurrencySymbol = @CurrencySymbol;
            mtgRegCustomerProductListOutput.Precision = @Precision;
            mtgRegCustomerProductListOutput.QualifiedRateStructures = @QualifiedRateStructures;
            mtgRegCustomerProductListOutput.DisplayBadgePreview = @DisplayBadgePreview;
            mtgRegCustomerProductListOutput.BadgePreviewFormat = @BadgePreviewFormat;
            mtgRegCustomerProductListOutput.MeetingBadgeConfigID = @MeetingBadgeConfigID;
            mtgRegCustomerProductListOutput.TotalFreeBadges = @TotalFreeBadges;
            mtgRegCustomerProductListOutput.TimeZone = @TimeZone;
            mtgRegCustomerProductListOutput.IsSimpleMeeting = @IsSimpleMeeting;
            mtgRegCustomerProductListOutput.QuestionaireTitle = @QuestionaireTitle;
            mtgRegCustomerProductListOutput.SupportedDailyRates = @SupportedDailyRates;
            mtgRegCustomerProductListOutput.DisplaySpecialNeeds = @DisplaySpecialNeeds;
            mtgRegCustomerProductListOutput.DisplayEmergencyContact = @DisplayEmergencyContact;
            mtgRegCustomerProductListOutput.DisplayContactInformation = @DisplayContactInformation;
            mtgRegCustomerProductListOutput.IsAlreadyRegistered = @IsAlreadyRegistered;
            mtgRegCustomerProductListOutput.OrderNumber = @OrderNumber;
            mtgRegCustomerProductListOutput.OrderLineNumber = @OrderLineNumber;
            mtgRegCustomerProductListOutput.FacilityAddress = @FacilityAddress;
            mtgRegCustomerProductListOutput.TwitterHashTag = @TwitterHashTag;
            mtgRegCustomerProductListOutput.OrderCurrencyCode = @OrderCurrencyCode;
            mtgRegCustomerProductListOutput.OrderAmount = @OrderAmount;
            mtgRegCustomerProductListOutput.OrderRateCode = @OrderRateCode;
            mtgRegCustomerProductListOutput.OrderRateStructure = @OrderRateStructure;
            mtgRegCustomerProductListOutput.FacilityName = @FacilityName;
            mtgRegCustomerProductListOutput.RegistrationEndDate = @RegistrationEndDate;
            mtgRegCustomerProductListOutput.MembersOnly = @MembersOnly;
            mtgRegCustomerProductListOutput.ShowEmployeesToNonManagersFlag = @ShowEmployeesToNonManagersFlag;
            mtgRegCustomerProductListOutput.AllowGroupPurchase = @AllowGroupPurchase;
            mtgRegCustomerProductListOutput.AllowRegistrationOfOthers = @AllowRegistrationOfOthers;
            mtgRegCustomerProductListOutput.IncludedPackage = @IncludedPackage;
            mtgRegCustomerProductListOutput.operationResult = @operationResult;
            return mtgRegCustomerProductListOutput;
        }
        #endregion
        #region Primitive Properties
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
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String YourPriceRateStructure
        {
            get
            {
                return _YourPriceRateStructure;
            }
            set
            {
                if (_YourPriceRateStructure != value)
                {
                    OnYourPriceRateStructureChanging(value);
                    ReportPropertyChanging("YourPriceRateStructure");
                    _YourPriceRateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourPriceRateStructure");
                    OnYourPriceRateStructureChanged();
                }
            }
        }
        private global::System.String _YourPriceRateStructure;
        partial void OnYourPriceRateStructureChanging(global::System.String value);
        partial void OnYourPriceRateStructureChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String YourPriceRateCode
        {
            get
            {
                return _YourPriceRateCode;
            }
            set
            {
                if (_YourPriceRateCode != value)
                {
                    OnYourPriceRateCodeChanging(value);
                    ReportPropertyChanging("YourPriceRateCode");
                    _YourPriceRateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourPriceRateCode");
                    OnYourPriceRateCodeChanged();
                }
            }
        }
        private global::System.String _YourPriceRateCode;
        partial void OnYourPriceRateCodeChanging(global::System.String value);
        partial void OnYourPriceRateCodeChanged();
    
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
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String YourRateCodeDescr
        {
            get
            {
                return _YourRateCodeDescr;
            }
            set
            {
                if (_YourRateCodeDescr != value)
                {
                    OnYourRateCodeDescrChanging(value);
                    ReportPropertyChanging("YourRateCodeDescr");
                    _YourRateCodeDescr = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourRateCodeDescr");
                    OnYourRateCodeDescrChanged();
                }
            }
        }
        private global::System.String _YourRateCodeDescr;
        partial void OnYourRateCodeDescrChanging(global::System.String value);
        partial void OnYourRateCodeDescrChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String YourRateStructureDescr
        {
            get
            {
                return _YourRateStructureDescr;
            }
            set
            {
                if (_YourRateStructureDescr != value)
                {
                    OnYourRateStructureDescrChanging(value);
                    ReportPropertyChanging("YourRateStructureDescr");
                    _YourRateStructureDescr = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourRateStructureDescr");
                    OnYourRateStructureDescrChanged();
                }
            }
        }
        private global::System.String _YourRateStructureDescr;
        partial void OnYourRateStructureDescrChanging(global::System.String value);
        partial void OnYourRateStructureDescrChanged();
    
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
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsDailyProductExists
        {
            get
            {
                return _IsDailyProductExists;
            }
            set
            {
                if (_IsDailyProductExists != value)
                {
                    OnIsDailyProductExistsChanging(value);
                    ReportPropertyChanging("IsDailyProductExists");
                    _IsDailyProductExists = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsDailyProductExists");
                    OnIsDailyProductExistsChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsDailyProductExists;
        partial void OnIsDailyProductExistsChanging(Nullable<global::System.Boolean> value);
        partial void OnIsDailyProductExistsChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> GroupProductID
        {
            get
            {
                return _GroupProductID;
            }
            set
            {
                if (_GroupProductID != value)
                {
                    OnGroupProductIDChanging(value);
                    ReportPropertyChanging("GroupProductID");
                    _GroupProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupProductID");
                    OnGroupProductIDChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _GroupProductID;
        partial void OnGroupProductIDChanging(Nullable<global::System.Int64> value);
        partial void OnGroupProductIDChanged();
    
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
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int16> Precision
        {
            get
            {
                return _Precision;
            }
            set
            {
                if (_Precision != value)
                {
                    OnPrecisionChanging(value);
                    ReportPropertyChanging("Precision");
                    _Precision = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Precision");
                    OnPrecisionChanged();
                }
            }
        }
        private Nullable<global::System.Int16> _Precision;
        partial void OnPrecisionChanging(Nullable<global::System.Int16> value);
        partial void OnPrecisionChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String QualifiedRateStructures
        {
            get
            {
                return _QualifiedRateStructures;
            }
            set
            {
                if (_QualifiedRateStructures != value)
                {
                    OnQualifiedRateStructuresChanging(value);
                    ReportPropertyChanging("QualifiedRateStructures");
                    _QualifiedRateStructures = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QualifiedRateStructures");
                    OnQualifiedRateStructuresChanged();
                }
            }
        }
        private global::System.String _QualifiedRateStructures;
        partial void OnQualifiedRateStructuresChanging(global::System.String value);
        partial void OnQualifiedRateStructuresChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> DisplayBadgePreview
        {
            get
            {
                return _DisplayBadgePreview;
            }
            set
            {
                if (_DisplayBadgePreview != value)
                {
                    OnDisplayBadgePreviewChanging(value);
                    ReportPropertyChanging("DisplayBadgePreview");
                    _DisplayBadgePreview = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayBadgePreview");
                    OnDisplayBadgePreviewChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _DisplayBadgePreview;
        partial void OnDisplayBadgePreviewChanging(Nullable<global::System.Boolean> value);
        partial void OnDisplayBadgePreviewChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BadgePreviewFormat
        {
            get
            {
                return _BadgePreviewFormat;
            }
            set
            {
                if (_BadgePreviewFormat != value)
                {
                    OnBadgePreviewFormatChanging(value);
                    ReportPropertyChanging("BadgePreviewFormat");
                    _BadgePreviewFormat = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BadgePreviewFormat");
                    OnBadgePreviewFormatChanged();
                }
            }
        }
        private global::System.String _BadgePreviewFormat;
        partial void OnBadgePreviewFormatChanging(global::System.String value);
        partial void OnBadgePreviewFormatChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> MeetingBadgeConfigID
        {
            get
            {
                return _MeetingBadgeConfigID;
            }
            set
            {
                if (_MeetingBadgeConfigID != value)
                {
                    OnMeetingBadgeConfigIDChanging(value);
                    ReportPropertyChanging("MeetingBadgeConfigID");
                    _MeetingBadgeConfigID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingBadgeConfigID");
                    OnMeetingBadgeConfigIDChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _MeetingBadgeConfigID;
        partial void OnMeetingBadgeConfigIDChanging(Nullable<global::System.Int64> value);
        partial void OnMeetingBadgeConfigIDChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> TotalFreeBadges
        {
            get
            {
                return _TotalFreeBadges;
            }
            set
            {
                if (_TotalFreeBadges != value)
                {
                    OnTotalFreeBadgesChanging(value);
                    ReportPropertyChanging("TotalFreeBadges");
                    _TotalFreeBadges = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalFreeBadges");
                    OnTotalFreeBadgesChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _TotalFreeBadges;
        partial void OnTotalFreeBadgesChanging(Nullable<global::System.Int32> value);
        partial void OnTotalFreeBadgesChanged();
    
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
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsSimpleMeeting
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
        private Nullable<global::System.Boolean> _IsSimpleMeeting;
        partial void OnIsSimpleMeetingChanging(Nullable<global::System.Boolean> value);
        partial void OnIsSimpleMeetingChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String QuestionaireTitle
        {
            get
            {
                return _QuestionaireTitle;
            }
            set
            {
                if (_QuestionaireTitle != value)
                {
                    OnQuestionaireTitleChanging(value);
                    ReportPropertyChanging("QuestionaireTitle");
                    _QuestionaireTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QuestionaireTitle");
                    OnQuestionaireTitleChanged();
                }
            }
        }
        private global::System.String _QuestionaireTitle;
        partial void OnQuestionaireTitleChanging(global::System.String value);
        partial void OnQuestionaireTitleChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SupportedDailyRates
        {
            get
            {
                return _SupportedDailyRates;
            }
            set
            {
                if (_SupportedDailyRates != value)
                {
                    OnSupportedDailyRatesChanging(value);
                    ReportPropertyChanging("SupportedDailyRates");
                    _SupportedDailyRates = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SupportedDailyRates");
                    OnSupportedDailyRatesChanged();
                }
            }
        }
        private global::System.String _SupportedDailyRates;
        partial void OnSupportedDailyRatesChanging(global::System.String value);
        partial void OnSupportedDailyRatesChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> DisplaySpecialNeeds
        {
            get
            {
                return _DisplaySpecialNeeds;
            }
            set
            {
                if (_DisplaySpecialNeeds != value)
                {
                    OnDisplaySpecialNeedsChanging(value);
                    ReportPropertyChanging("DisplaySpecialNeeds");
                    _DisplaySpecialNeeds = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplaySpecialNeeds");
                    OnDisplaySpecialNeedsChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _DisplaySpecialNeeds;
        partial void OnDisplaySpecialNeedsChanging(Nullable<global::System.Boolean> value);
        partial void OnDisplaySpecialNeedsChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> DisplayEmergencyContact
        {
            get
            {
                return _DisplayEmergencyContact;
            }
            set
            {
                if (_DisplayEmergencyContact != value)
                {
                    OnDisplayEmergencyContactChanging(value);
                    ReportPropertyChanging("DisplayEmergencyContact");
                    _DisplayEmergencyContact = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayEmergencyContact");
                    OnDisplayEmergencyContactChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _DisplayEmergencyContact;
        partial void OnDisplayEmergencyContactChanging(Nullable<global::System.Boolean> value);
        partial void OnDisplayEmergencyContactChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> DisplayContactInformation
        {
            get
            {
                return _DisplayContactInformation;
            }
            set
            {
                if (_DisplayContactInformation != value)
                {
                    OnDisplayContactInformationChanging(value);
                    ReportPropertyChanging("DisplayContactInformation");
                    _DisplayContactInformation = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayContactInformation");
                    OnDisplayContactInformationChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _DisplayContactInformation;
        partial void OnDisplayContactInformationChanging(Nullable<global::System.Boolean> value);
        partial void OnDisplayContactInformationChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IsAlreadyRegistered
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
        private Nullable<global::System.Boolean> _IsAlreadyRegistered;
        partial void OnIsAlreadyRegisteredChanging(Nullable<global::System.Boolean> value);
        partial void OnIsAlreadyRegisteredChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnOrderNumberChanging(value);
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                    OnOrderNumberChanged();
                }
            }
        }
        private global::System.String _OrderNumber;
        partial void OnOrderNumberChanging(global::System.String value);
        partial void OnOrderNumberChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                if (_OrderLineNumber != value)
                {
                    OnOrderLineNumberChanging(value);
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                    OnOrderLineNumberChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _OrderLineNumber;
        partial void OnOrderLineNumberChanging(Nullable<global::System.Int32> value);
        partial void OnOrderLineNumberChanged();
    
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
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String TwitterHashTag
        {
            get
            {
                return _TwitterHashTag;
            }
            set
            {
                if (_TwitterHashTag != value)
                {
                    OnTwitterHashTagChanging(value);
                    ReportPropertyChanging("TwitterHashTag");
                    _TwitterHashTag = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TwitterHashTag");
                    OnTwitterHashTagChanged();
                }
            }
        }
        private global::System.String _TwitterHashTag;
        partial void OnTwitterHashTagChanging(global::System.String value);
        partial void OnTwitterHashTagChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrderCurrencyCode
        {
            get
            {
                return _OrderCurrencyCode;
            }
            set
            {
                if (_OrderCurrencyCode != value)
                {
                    OnOrderCurrencyCodeChanging(value);
                    ReportPropertyChanging("OrderCurrencyCode");
                    _OrderCurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderCurrencyCode");
                    OnOrderCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _OrderCurrencyCode;
        partial void OnOrderCurrencyCodeChanging(global::System.String value);
        partial void OnOrderCurrencyCodeChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> OrderAmount
        {
            get
            {
                return _OrderAmount;
            }
            set
            {
                if (_OrderAmount != value)
                {
                    OnOrderAmountChanging(value);
                    ReportPropertyChanging("OrderAmount");
                    _OrderAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderAmount");
                    OnOrderAmountChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _OrderAmount;
        partial void OnOrderAmountChanging(Nullable<global::System.Decimal> value);
        partial void OnOrderAmountChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrderRateCode
        {
            get
            {
                return _OrderRateCode;
            }
            set
            {
                if (_OrderRateCode != value)
                {
                    OnOrderRateCodeChanging(value);
                    ReportPropertyChanging("OrderRateCode");
                    _OrderRateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderRateCode");
                    OnOrderRateCodeChanged();
                }
            }
        }
        private global::System.String _OrderRateCode;
        partial void OnOrderRateCodeChanging(global::System.String value);
        partial void OnOrderRateCodeChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrderRateStructure
        {
            get
            {
                return _OrderRateStructure;
            }
            set
            {
                if (_OrderRateStructure != value)
                {
                    OnOrderRateStructureChanging(value);
                    ReportPropertyChanging("OrderRateStructure");
                    _OrderRateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderRateStructure");
                    OnOrderRateStructureChanged();
                }
            }
        }
        private global::System.String _OrderRateStructure;
        partial void OnOrderRateStructureChanging(global::System.String value);
        partial void OnOrderRateStructureChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FacilityName
        {
            get
            {
                return _FacilityName;
            }
            set
            {
                if (_FacilityName != value)
                {
                    OnFacilityNameChanging(value);
                    ReportPropertyChanging("FacilityName");
                    _FacilityName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FacilityName");
                    OnFacilityNameChanged();
                }
            }
        }
        private global::System.String _FacilityName;
        partial void OnFacilityNameChanging(global::System.String value);
        partial void OnFacilityNameChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> RegistrationEndDate
        {
            get
            {
                return _RegistrationEndDate;
            }
            set
            {
                if (_RegistrationEndDate != value)
                {
                    OnRegistrationEndDateChanging(value);
                    ReportPropertyChanging("RegistrationEndDate");
                    _RegistrationEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RegistrationEndDate");
                    OnRegistrationEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _RegistrationEndDate;
        partial void OnRegistrationEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnRegistrationEndDateChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> MembersOnly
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
        private Nullable<global::System.Boolean> _MembersOnly;
        partial void OnMembersOnlyChanging(Nullable<global::System.Boolean> value);
        partial void OnMembersOnlyChanged();
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> ShowEmployeesToNonManagersFlag
        {
            get
            {
                return _ShowEmployeesToNonManagersFlag;
            }
            set
            {
                if (_ShowEmployeesToNonManagersFlag != value)
                {
                    OnShowEmployeesToNonManagersFlagChanging(value);
                    ReportPropertyChanging("ShowEmployeesToNonManagersFlag");
                    _ShowEmployeesToNonManagersFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShowEmployeesToNonManagersFlag");
                    OnShowEmployeesToNonManagersFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _ShowEmployeesToNonManagersFlag;
        partial void OnShowEmployeesToNonManagersFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnShowEmployeesToNonManagersFlagChanged();
    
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
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String IncludedPackage
        {
            get
            {
                return _IncludedPackage;
            }
            set
            {
                if (_IncludedPackage != value)
                {
                    OnIncludedPackageChanging(value);
                    ReportPropertyChanging("IncludedPackage");
                    _IncludedPackage = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("IncludedPackage");
                    OnIncludedPackageChanged();
                }
            }
        }
        private global::System.String _IncludedPackage;
        partial void OnIncludedPackageChanging(global::System.String value);
        partial void OnIncludedPackageChanged();
    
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
        [XmlArrayItem(ElementName="DailyProductList", Type=typeof(DailyProductList))]
        [XmlArray("DailyProducts")]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerProductListOutputDailyProductsToDailyProductList", "DailyProductList")]
        [DataMemberAttribute()]
        public EntityCollection<DailyProductList> DailyProducts
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<DailyProductList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputDailyProductsToDailyProductList", "DailyProductList");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<DailyProductList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputDailyProductsToDailyProductList", "DailyProductList", value);
                }
            }
        }
        [XmlArrayItem(ElementName="PriceItem", Type=typeof(PriceItem))]
        [XmlArray("MtgQualifiedRateList")]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerProductListOutputMtgQualifiedRateListToPriceItem", "PriceItem")]
        [DataMemberAttribute()]
        public EntityCollection<PriceItem> MtgQualifiedRateList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<PriceItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputMtgQualifiedRateListToPriceItem", "PriceItem");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<PriceItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputMtgQualifiedRateListToPriceItem", "PriceItem", value);
                }
            }
        }
        [XmlArrayItem(ElementName="ProductComponent", Type=typeof(ProductComponent))]
        [XmlArray("MtgIncludedComponents")]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerProductListOutputMtgIncludedComponentsToProductComponent", "ProductComponent")]
        [DataMemberAttribute()]
        public EntityCollection<ProductComponent> MtgIncludedComponents
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductComponent>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputMtgIncludedComponentsToProductComponent", "ProductComponent");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductComponent>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputMtgIncludedComponentsToProductComponent", "ProductComponent", value);
                }
            }
        }
        [XmlArrayItem(ElementName="MtgBadgeItem", Type=typeof(MtgBadgeItem))]
        [XmlArray("MtgBadges")]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerProductListOutputMtgBadgesToMtgBadgeItem", "MtgBadgeItem")]
        [DataMemberAttribute()]
        public EntityCollection<MtgBadgeItem> MtgBadges
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MtgBadgeItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputMtgBadgesToMtgBadgeItem", "MtgBadgeItem");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MtgBadgeItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputMtgBadgesToMtgBadgeItem", "MtgBadgeItem", value);
                }
            }
        }
        [XmlArrayItem(ElementName="ProductRelation", Type=typeof(ProductRelation))]
        [XmlArray("RelatedProductList")]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerProductListOutputRelatedProductListToProductRelation", "ProductRelation")]
        [DataMemberAttribute()]
        public EntityCollection<ProductRelation> RelatedProductList
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductRelation>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputRelatedProductListToProductRelation", "ProductRelation");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductRelation>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputRelatedProductListToProductRelation", "ProductRelation", value);
                }
            }
        }
        [XmlArrayItem(ElementName="SavedBadge", Type=typeof(SavedBadge))]
        [XmlArray("SavedMeetingBadges")]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerProductListOutputSavedMeetingBadgesToSavedBadge", "SavedBadge")]
        [DataMemberAttribute()]
        public EntityCollection<SavedBadge> SavedMeetingBadges
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<SavedBadge>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputSavedMeetingBadgesToSavedBadge", "SavedBadge");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<SavedBadge>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputSavedMeetingBadgesToSavedBadge", "SavedBadge", value);
                }
            }
        }
        [XmlArrayItem(ElementName="CartItemSubProducts", Type=typeof(CartItemSubProducts))]
        [XmlArray("SavedDailyProducts")]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerProductListOutputSavedDailyProductsToCartItemSubProducts", "CartItemSubProducts")]
        [DataMemberAttribute()]
        public EntityCollection<CartItemSubProducts> SavedDailyProducts
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CartItemSubProducts>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputSavedDailyProductsToCartItemSubProducts", "CartItemSubProducts");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CartItemSubProducts>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputSavedDailyProductsToCartItemSubProducts", "CartItemSubProducts", value);
                }
            }
        }
        [XmlArrayItem(ElementName="CartItemSubProducts", Type=typeof(CartItemSubProducts))]
        [XmlArray("SavedSessionProducts")]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerProductListOutputSavedSessionProductsToCartItemSubProducts", "CartItemSubProducts")]
        [DataMemberAttribute()]
        public EntityCollection<CartItemSubProducts> SavedSessionProducts
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CartItemSubProducts>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputSavedSessionProductsToCartItemSubProducts", "CartItemSubProducts");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CartItemSubProducts>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputSavedSessionProductsToCartItemSubProducts", "CartItemSubProducts", value);
                }
            }
        }
        [XmlArrayItem(ElementName="CartItemProduct", Type=typeof(CartItemProduct))]
        [XmlArray("SavedRelatedProducts")]
        [SoapIgnore()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MtgRegCustomerProductListOutputSavedRelatedProductsToCartItemProduct", "CartItemProduct")]
        [DataMemberAttribute()]
        public EntityCollection<CartItemProduct> SavedRelatedProducts
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CartItemProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputSavedRelatedProductsToCartItemProduct", "CartItemProduct");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CartItemProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MtgRegCustomerProductListOutputSavedRelatedProductsToCartItemProduct", "CartItemProduct", value);
                }
            }
        }
        #endregion
    
    }
}

using System;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Diagnostics.CodeAnalysis;

[assembly: EdmSchemaAttribute()]
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [SuppressMessage("Microsoft.StyleCop.CSharp.NamingRules", 
                     "SA1313:ParameterNamesMustBeginWithLowerCaseLetter", 
                     Justification = "These are external names")]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="WebProductView")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class WebProductView : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new WebProductView object.
        /// </summary>
        /// <param name="ProductId">Initial value of ProductId.</param>
        /// <param name="AddToCartFlag">Initial value of AddToCartFlag.</param>
        /// <param name="AllowBackOrdersFlag">Initial value of AllowBackOrdersFlag.</param>
        /// <param name="AllowRecurringGiftFlag">Initial value of AllowRecurringGiftFlag.</param>
        /// <param name="AvailableDate">Initial value of AvailableDate.</param>
        /// <param name="AvailableToOrdersFlag">Initial value of AvailableToOrdersFlag.</param>
        /// <param name="AverageRating">Initial value of AverageRating.</param>
        /// <param name="CurrencyLockCode">Initial value of CurrencyLockCode.</param>
        /// <param name="DisplayGroupSalePriceFlag">Initial value of DisplayGroupSalePriceFlag.</param>
        /// <param name="EcommerceBeginDate">Initial value of EcommerceBeginDate.</param>
        /// <param name="EcommerceEndDate">Initial value of EcommerceEndDate.</param>
        /// <param name="EcommerceFlag">Initial value of EcommerceFlag.</param>
        /// <param name="EnforceMtgInventoryFlag">Initial value of EnforceMtgInventoryFlag.</param>
        /// <param name="ExpirationDate">Initial value of ExpirationDate.</param>
        /// <param name="FacilityMasterCustomerId">Initial value of FacilityMasterCustomerId.</param>
        /// <param name="FacilityName">Initial value of FacilityName.</param>
        /// <param name="FacilitySubCustomerId">Initial value of FacilitySubCustomerId.</param>
        /// <param name="GroupSaleEndDate">Initial value of GroupSaleEndDate.</param>
        /// <param name="InventoryFlag">Initial value of InventoryFlag.</param>
        /// <param name="LanguageLong">Initial value of LanguageLong.</param>
        /// <param name="LanguageShort">Initial value of LanguageShort.</param>
        /// <param name="LargeImageFileName">Initial value of LargeImageFileName.</param>
        /// <param name="ListComparisonPrice">Initial value of ListComparisonPrice.</param>
        /// <param name="ListPrice">Initial value of ListPrice.</param>
        /// <param name="ListPriceInBaseCurrency">Initial value of ListPriceInBaseCurrency.</param>
        /// <param name="ListSaleEndDate">Initial value of ListSaleEndDate.</param>
        /// <param name="LongName">Initial value of LongName.</param>
        /// <param name="MasterProductFlag">Initial value of MasterProductFlag.</param>
        /// <param name="MaximumGroupListComparisonPrice">Initial value of MaximumGroupListComparisonPrice.</param>
        /// <param name="MaximumGroupMemberComparisonPrice">Initial value of MaximumGroupMemberComparisonPrice.</param>
        /// <param name="MaximumTickets">Initial value of MaximumTickets.</param>
        /// <param name="MeetingCapacity">Initial value of MeetingCapacity.</param>
        /// <param name="MeetingEndDate">Initial value of MeetingEndDate.</param>
        /// <param name="MeetingLastRegistrationDate">Initial value of MeetingLastRegistrationDate.</param>
        /// <param name="MeetingLength">Initial value of MeetingLength.</param>
        /// <param name="MeetingRegistrations">Initial value of MeetingRegistrations.</param>
        /// <param name="MeetingSessionTrackCode">Initial value of MeetingSessionTrackCode.</param>
        /// <param name="MeetingStartDate">Initial value of MeetingStartDate.</param>
        /// <param name="MeetingWaitListCapacity">Initial value of MeetingWaitListCapacity.</param>
        /// <param name="MeetingWaitListRegistrations">Initial value of MeetingWaitListRegistrations.</param>
        /// <param name="MemberComparisonPrice">Initial value of MemberComparisonPrice.</param>
        /// <param name="MemberPrice">Initial value of MemberPrice.</param>
        /// <param name="MemberPriceInBaseCurrency">Initial value of MemberPriceInBaseCurrency.</param>
        /// <param name="MemberSaleEndDate">Initial value of MemberSaleEndDate.</param>
        /// <param name="MembersOnlyFlag">Initial value of MembersOnlyFlag.</param>
        /// <param name="MinimumGroupListComparisonPrice">Initial value of MinimumGroupListComparisonPrice.</param>
        /// <param name="MinimumGroupMemberComparisonPrice">Initial value of MinimumGroupMemberComparisonPrice.</param>
        /// <param name="NextInvReceiptDate">Initial value of NextInvReceiptDate.</param>
        /// <param name="OrganizationId">Initial value of OrganizationId.</param>
        /// <param name="OrganizationUnitId">Initial value of OrganizationUnitId.</param>
        /// <param name="PackageSelectionTypeCodeString">Initial value of PackageSelectionTypeCodeString.</param>
        /// <param name="ParentProduct">Initial value of ParentProduct.</param>
        /// <param name="ProductClassCodeString">Initial value of ProductClassCodeString.</param>
        /// <param name="ProductCode">Initial value of ProductCode.</param>
        /// <param name="ProductStatusCodeString">Initial value of ProductStatusCodeString.</param>
        /// <param name="ProductStatusDate">Initial value of ProductStatusDate.</param>
        /// <param name="ProductTypeCodeString">Initial value of ProductTypeCodeString.</param>
        /// <param name="RatingCount">Initial value of RatingCount.</param>
        /// <param name="RenewableFlag">Initial value of RenewableFlag.</param>
        /// <param name="RequireLoginForPurchaseFlag">Initial value of RequireLoginForPurchaseFlag.</param>
        /// <param name="ShortName">Initial value of ShortName.</param>
        /// <param name="SmallImageFileName">Initial value of SmallImageFileName.</param>
        /// <param name="SpecialFeatureBeginDate">Initial value of SpecialFeatureBeginDate.</param>
        /// <param name="SpecialFeatureEndDate">Initial value of SpecialFeatureEndDate.</param>
        /// <param name="SpecialFeatureFlag">Initial value of SpecialFeatureFlag.</param>
        /// <param name="SpecialFeatureSort">Initial value of SpecialFeatureSort.</param>
        /// <param name="SpecialPromoBeginDate">Initial value of SpecialPromoBeginDate.</param>
        /// <param name="SpecialPromoEndDate">Initial value of SpecialPromoEndDate.</param>
        /// <param name="SpecialPromoFlag">Initial value of SpecialPromoFlag.</param>
        /// <param name="SpecialPromoSort">Initial value of SpecialPromoSort.</param>
        /// <param name="StartDate">Initial value of StartDate.</param>
        /// <param name="Subsystem">Initial value of Subsystem.</param>
        /// <param name="TotalAvailableInventory">Initial value of TotalAvailableInventory.</param>
        /// <param name="WebLongDescription">Initial value of WebLongDescription.</param>
        /// <param name="WebShippingMessageCodeString">Initial value of WebShippingMessageCodeString.</param>
        /// <param name="WebShortDescription">Initial value of WebShortDescription.</param>
        /// <param name="YourComparisonPrice">Initial value of YourComparisonPrice.</param>
        /// <param name="YourPrice">Initial value of YourPrice.</param>
        /// <param name="YourPriceCurrencyCode">Initial value of YourPriceCurrencyCode.</param>
        /// <param name="YourPriceInBaseCurrency">Initial value of YourPriceInBaseCurrency.</param>
        /// <param name="YourPriceMaxBadges">Initial value of YourPriceMaxBadges.</param>
        /// <param name="YourPriceRateCode">Initial value of YourPriceRateCode.</param>
        /// <param name="YourPriceRateStructure">Initial value of YourPriceRateStructure.</param>
        /// <param name="YourPriceScheduleId">Initial value of YourPriceScheduleId.</param>
        /// <param name="YourSaleEndDate">Initial value of YourSaleEndDate.</param>
        /// <param name="EligibleForFreeShipping">Initial value of EligibleForFreeShipping.</param>
        /// <param name="QuestionnaireTitle">Initial value of QuestionnaireTitle.</param>
        [SuppressMessage("Microsoft.StyleCop.CSharp.NamingRules", 
                     "SA1313:ParameterNamesMustBeginWithLowerCaseLetter", 
                     Justification = "These are external names")]
        public static WebProductView CreateWebProductView(global::System.Int64 ProductId, global::System.Boolean AddToCartFlag, global::System.Boolean AllowBackOrdersFlag, global::System.Boolean AllowRecurringGiftFlag, global::System.DateTime AvailableDate, global::System.Boolean AvailableToOrdersFlag, global::System.Decimal AverageRating, global::System.String CurrencyLockCode, global::System.Boolean DisplayGroupSalePriceFlag, global::System.DateTime EcommerceBeginDate, global::System.DateTime EcommerceEndDate, global::System.Boolean EcommerceFlag, global::System.Boolean EnforceMtgInventoryFlag, global::System.DateTime ExpirationDate, global::System.String FacilityMasterCustomerId, global::System.String FacilityName, global::System.Int32 FacilitySubCustomerId, global::System.DateTime GroupSaleEndDate, global::System.Boolean InventoryFlag, global::System.String LanguageLong, global::System.String LanguageShort, global::System.String LargeImageFileName, global::System.Decimal ListComparisonPrice, global::System.Decimal ListPrice, global::System.Decimal ListPriceInBaseCurrency, global::System.DateTime ListSaleEndDate, global::System.String LongName, global::System.Boolean MasterProductFlag, global::System.Decimal MaximumGroupListComparisonPrice, global::System.Decimal MaximumGroupMemberComparisonPrice, global::System.Int32 MaximumTickets, global::System.Int32 MeetingCapacity, global::System.DateTime MeetingEndDate, global::System.DateTime MeetingLastRegistrationDate, global::System.Int32 MeetingLength, global::System.Int32 MeetingRegistrations, global::System.String MeetingSessionTrackCode, global::System.DateTime MeetingStartDate, global::System.Int32 MeetingWaitListCapacity, global::System.Int32 MeetingWaitListRegistrations, global::System.Decimal MemberComparisonPrice, global::System.Decimal MemberPrice, global::System.Decimal MemberPriceInBaseCurrency, global::System.DateTime MemberSaleEndDate, global::System.Boolean MembersOnlyFlag, global::System.Decimal MinimumGroupListComparisonPrice, global::System.Decimal MinimumGroupMemberComparisonPrice, global::System.DateTime NextInvReceiptDate, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String PackageSelectionTypeCodeString, global::System.String ParentProduct, global::System.String ProductClassCodeString, global::System.String ProductCode, global::System.String ProductStatusCodeString, global::System.DateTime ProductStatusDate, global::System.String ProductTypeCodeString, global::System.Int32 RatingCount, global::System.Boolean RenewableFlag, global::System.Boolean RequireLoginForPurchaseFlag, global::System.String ShortName, global::System.String SmallImageFileName, global::System.DateTime SpecialFeatureBeginDate, global::System.DateTime SpecialFeatureEndDate, global::System.Boolean SpecialFeatureFlag, global::System.Int32 SpecialFeatureSort, global::System.DateTime SpecialPromoBeginDate, global::System.DateTime SpecialPromoEndDate, global::System.Boolean SpecialPromoFlag, global::System.Int32 SpecialPromoSort, global::System.DateTime StartDate, global::System.String Subsystem, global::System.Int32 TotalAvailableInventory, global::System.String WebLongDescription, global::System.String WebShippingMessageCodeString, global::System.String WebShortDescription, global::System.Decimal YourComparisonPrice, global::System.Decimal YourPrice, global::System.String YourPriceCurrencyCode, global::System.Decimal YourPriceInBaseCurrency, global::System.Int32 YourPriceMaxBadges, global::System.String YourPriceRateCode, global::System.String YourPriceRateStructure, global::System.String YourPriceScheduleId, global::System.DateTime YourSaleEndDate, global::System.Boolean EligibleForFreeShipping, global::System.String QuestionnaireTitle)
        {
            WebProductView webProductView = new WebProductView();
            webProductView.ProductId = ProductId;
            webProductView.AddToCartFlag = AddToCartFlag;
            webProductView.AllowBackOrdersFlag = AllowBackOrdersFlag;
            webProductView.AllowRecurringGiftFlag = AllowRecurringGiftFlag;
            webProductView.AvailableDate = AvailableDate;
            webProductView.AvailableToOrdersFlag = AvailableToOrdersFlag;
            webProductView.AverageRating = AverageRating;
            webProductView.CurrencyLockCode = CurrencyLockCode;
            webProductView.DisplayGroupSalePriceFlag = DisplayGroupSalePriceFlag;
            webProductView.EcommerceBeginDate = EcommerceBeginDate;
            webProductView.EcommerceEndDate = EcommerceEndDate;
            webProductView.EcommerceFlag = EcommerceFlag;
            webProductView.EnforceMtgInventoryFlag = EnforceMtgInventoryFlag;
            webProductView.ExpirationDate = ExpirationDate;
            webProductView.FacilityMasterCustomerId = FacilityMasterCustomerId;
            webProductView.FacilityName = FacilityName;
            webProductView.FacilitySubCustomerId = FacilitySubCustomerId;
            webProductView.GroupSaleEndDate = GroupSaleEndDate;
            webProductView.InventoryFlag = InventoryFlag;
            webProductView.LanguageLong = LanguageLong;
            webProductView.LanguageShort = LanguageShort;
            webProductView.LargeImageFileName = LargeImageFileName;
            webProductView.ListComparisonPrice = ListComparisonPrice;
            webProductView.ListPrice = ListPrice;
            webProductView.ListPriceInBaseCurrency = ListPriceInBaseCurrency;
            webProductView.ListSaleEndDate = ListSaleEndDate;
            webProductView.LongName = LongName;
            webProductView.MasterProductFlag = MasterProductFlag;
            webProductView.MaximumGroupListComparisonPrice = MaximumGroupListComparisonPrice;
            webProductView.MaximumGroupMemberComparisonPrice = MaximumGroupMemberComparisonPrice;
            webProductView.MaximumTickets = MaximumTickets;
            webProductView.MeetingCapacity = MeetingCapacity;
            webProductView.MeetingEndDate = MeetingEndDate;
            webProductView.MeetingLastRegistrationDate = MeetingLastRegistrationDate;
            webProductView.MeetingLength = MeetingLength;
            webProductView.MeetingRegistrations = MeetingRegistrations;
            webProductView.MeetingSessionTrackCode = MeetingSessionTrackCode;
            webProductView.MeetingStartDate = MeetingStartDate;
            webProductView.MeetingWaitListCapacity = MeetingWaitListCapacity;
            webProductView.MeetingWaitListRegistrations = MeetingWaitListRegistrations;
            webProductView.MemberComparisonPrice = MemberComparisonPrice;
            webProductView.MemberPrice = MemberPrice;
            webProductView.MemberPriceInBaseCurrency = MemberPriceInBaseCurrency;
            webProductView.MemberSaleEndDate = MemberSaleEndDate;
            webProductView.MembersOnlyFlag = MembersOnlyFlag;
            webProductView.MinimumGroupListComparisonPrice = MinimumGroupListComparisonPrice;
            webProductView.MinimumGroupMemberComparisonPrice = MinimumGroupMemberComparisonPrice;
            webProductView.NextInvReceiptDate = NextInvReceiptDate;
            webProductView.OrganizationId = OrganizationId;
            webProductView.OrganizationUnitId = OrganizationUnitId;
            webProductView.PackageSelectionTypeCodeString = PackageSelectionTypeCodeString;
            webProductView.ParentProduct = ParentProduct;
            webProductView.ProductClassCodeString = ProductClassCodeString;
            webProductView.ProductCode = ProductCode;
            webProductView.ProductStatusCodeString = ProductStatusCodeString;
            webProductView.ProductStatusDate = ProductStatusDate;
            webProductView.ProductTypeCodeString = ProductTypeCodeString;
            webProductView.RatingCount = RatingCount;
            webProductView.RenewableFlag = RenewableFlag;
            webProductView.RequireLoginForPurchaseFlag = RequireLoginForPurchaseFlag;
            webProductView.ShortName = ShortName;
            webProductView.SmallImageFileName = SmallImageFileName;
            webProductView.SpecialFeatureBeginDate = SpecialFeatureBeginDate;
            webProductView.SpecialFeatureEndDate = SpecialFeatureEndDate;
            webProductView.SpecialFeatureFlag = SpecialFeatureFlag;
            webProductView.SpecialFeatureSort = SpecialFeatureSort;
            webProductView.SpecialPromoBeginDate = SpecialPromoBeginDate;
            webProductView.SpecialPromoEndDate = SpecialPromoEndDate;
            webProductView.SpecialPromoFlag = SpecialPromoFlag;
            webProductView.SpecialPromoSort = SpecialPromoSort;
            webProductView.StartDate = StartDate;
            webProductView.Subsystem = Subsystem;
            webProductView.TotalAvailableInventory = TotalAvailableInventory;
            webProductView.WebLongDescription = WebLongDescription;
            webProductView.WebShippingMessageCodeString = WebShippingMessageCodeString;
            webProductView.WebShortDescription = WebShortDescription;
            webProductView.YourComparisonPrice = YourComparisonPrice;
            webProductView.YourPrice = YourPrice;
            webProductView.YourPriceCurrencyCode = YourPriceCurrencyCode;
            webProductView.YourPriceInBaseCurrency = YourPriceInBaseCurrency;
            webProductView.YourPriceMaxBadges = YourPriceMaxBadges;
            webProductView.YourPriceRateCode = YourPriceRateCode;
            webProductView.YourPriceRateStructure = YourPriceRateStructure;
            webProductView.YourPriceScheduleId = YourPriceScheduleId;
            webProductView.YourSaleEndDate = YourSaleEndDate;
            webProductView.EligibleForFreeShipping = EligibleForFreeShipping;
            webProductView.QuestionnaireTitle = QuestionnaireTitle;
            return webProductView;
        }
        #endregion
        #region Primitive Properties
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
                    OnProductIdChanging(value);
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                    OnProductIdChanged();
                }
            }
        }
        private global::System.Int64 _ProductId;
        partial void OnProductIdChanging(global::System.Int64 value);
        partial void OnProductIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AddToCartFlag
        {
            get
            {
                return _AddToCartFlag;
            }
            set
            {
                if (_AddToCartFlag != value)
                {
                    OnAddToCartFlagChanging(value);
                    ReportPropertyChanging("AddToCartFlag");
                    _AddToCartFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddToCartFlag");
                    OnAddToCartFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _AddToCartFlag;
        partial void OnAddToCartFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnAddToCartFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AllowBackOrdersFlag
        {
            get
            {
                return _AllowBackOrdersFlag;
            }
            set
            {
                if (_AllowBackOrdersFlag != value)
                {
                    OnAllowBackOrdersFlagChanging(value);
                    ReportPropertyChanging("AllowBackOrdersFlag");
                    _AllowBackOrdersFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowBackOrdersFlag");
                    OnAllowBackOrdersFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _AllowBackOrdersFlag;
        partial void OnAllowBackOrdersFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnAllowBackOrdersFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AllowRecurringGiftFlag
        {
            get
            {
                return _AllowRecurringGiftFlag;
            }
            set
            {
                if (_AllowRecurringGiftFlag != value)
                {
                    OnAllowRecurringGiftFlagChanging(value);
                    ReportPropertyChanging("AllowRecurringGiftFlag");
                    _AllowRecurringGiftFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowRecurringGiftFlag");
                    OnAllowRecurringGiftFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _AllowRecurringGiftFlag;
        partial void OnAllowRecurringGiftFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnAllowRecurringGiftFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> AvailableDate
        {
            get
            {
                return _AvailableDate;
            }
            set
            {
                if (_AvailableDate != value)
                {
                    OnAvailableDateChanging(value);
                    ReportPropertyChanging("AvailableDate");
                    _AvailableDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableDate");
                    OnAvailableDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _AvailableDate;
        partial void OnAvailableDateChanging(Nullable<global::System.DateTime> value);
        partial void OnAvailableDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AvailableToOrdersFlag
        {
            get
            {
                return _AvailableToOrdersFlag;
            }
            set
            {
                if (_AvailableToOrdersFlag != value)
                {
                    OnAvailableToOrdersFlagChanging(value);
                    ReportPropertyChanging("AvailableToOrdersFlag");
                    _AvailableToOrdersFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableToOrdersFlag");
                    OnAvailableToOrdersFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _AvailableToOrdersFlag;
        partial void OnAvailableToOrdersFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnAvailableToOrdersFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> AverageRating
        {
            get
            {
                return _AverageRating;
            }
            set
            {
                if (_AverageRating != value)
                {
                    OnAverageRatingChanging(value);
                    ReportPropertyChanging("AverageRating");
                    _AverageRating = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AverageRating");
                    OnAverageRatingChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _AverageRating;
        partial void OnAverageRatingChanging(Nullable<global::System.Decimal> value);
        partial void OnAverageRatingChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CurrencyLockCode
        {
            get
            {
                return _CurrencyLockCode;
            }
            set
            {
                if (_CurrencyLockCode != value)
                {
                    OnCurrencyLockCodeChanging(value);
                    ReportPropertyChanging("CurrencyLockCode");
                    _CurrencyLockCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyLockCode");
                    OnCurrencyLockCodeChanged();
                }
            }
        }
        private global::System.String _CurrencyLockCode;
        partial void OnCurrencyLockCodeChanging(global::System.String value);
        partial void OnCurrencyLockCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> DisplayGroupSalePriceFlag
        {
            get
            {
                return _DisplayGroupSalePriceFlag;
            }
            set
            {
                if (_DisplayGroupSalePriceFlag != value)
                {
                    OnDisplayGroupSalePriceFlagChanging(value);
                    ReportPropertyChanging("DisplayGroupSalePriceFlag");
                    _DisplayGroupSalePriceFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayGroupSalePriceFlag");
                    OnDisplayGroupSalePriceFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _DisplayGroupSalePriceFlag;
        partial void OnDisplayGroupSalePriceFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnDisplayGroupSalePriceFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> EcommerceBeginDate
        {
            get
            {
                return _EcommerceBeginDate;
            }
            set
            {
                if (_EcommerceBeginDate != value)
                {
                    OnEcommerceBeginDateChanging(value);
                    ReportPropertyChanging("EcommerceBeginDate");
                    _EcommerceBeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EcommerceBeginDate");
                    OnEcommerceBeginDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _EcommerceBeginDate;
        partial void OnEcommerceBeginDateChanging(Nullable<global::System.DateTime> value);
        partial void OnEcommerceBeginDateChanged();
    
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
                    OnEcommerceEndDateChanging(value);
                    ReportPropertyChanging("EcommerceEndDate");
                    _EcommerceEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EcommerceEndDate");
                    OnEcommerceEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _EcommerceEndDate;
        partial void OnEcommerceEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnEcommerceEndDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> EcommerceFlag
        {
            get
            {
                return _EcommerceFlag;
            }
            set
            {
                if (_EcommerceFlag != value)
                {
                    OnEcommerceFlagChanging(value);
                    ReportPropertyChanging("EcommerceFlag");
                    _EcommerceFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EcommerceFlag");
                    OnEcommerceFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _EcommerceFlag;
        partial void OnEcommerceFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnEcommerceFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> EnforceMtgInventoryFlag
        {
            get
            {
                return _EnforceMtgInventoryFlag;
            }
            set
            {
                if (_EnforceMtgInventoryFlag != value)
                {
                    OnEnforceMtgInventoryFlagChanging(value);
                    ReportPropertyChanging("EnforceMtgInventoryFlag");
                    _EnforceMtgInventoryFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EnforceMtgInventoryFlag");
                    OnEnforceMtgInventoryFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _EnforceMtgInventoryFlag;
        partial void OnEnforceMtgInventoryFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnEnforceMtgInventoryFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> ExpirationDate
        {
            get
            {
                return _ExpirationDate;
            }
            set
            {
                if (_ExpirationDate != value)
                {
                    OnExpirationDateChanging(value);
                    ReportPropertyChanging("ExpirationDate");
                    _ExpirationDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExpirationDate");
                    OnExpirationDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _ExpirationDate;
        partial void OnExpirationDateChanging(Nullable<global::System.DateTime> value);
        partial void OnExpirationDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String FacilityMasterCustomerId
        {
            get
            {
                return _FacilityMasterCustomerId;
            }
            set
            {
                if (_FacilityMasterCustomerId != value)
                {
                    OnFacilityMasterCustomerIdChanging(value);
                    ReportPropertyChanging("FacilityMasterCustomerId");
                    _FacilityMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FacilityMasterCustomerId");
                    OnFacilityMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _FacilityMasterCustomerId;
        partial void OnFacilityMasterCustomerIdChanging(global::System.String value);
        partial void OnFacilityMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> FacilitySubCustomerId
        {
            get
            {
                return _FacilitySubCustomerId;
            }
            set
            {
                if (_FacilitySubCustomerId != value)
                {
                    OnFacilitySubCustomerIdChanging(value);
                    ReportPropertyChanging("FacilitySubCustomerId");
                    _FacilitySubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FacilitySubCustomerId");
                    OnFacilitySubCustomerIdChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _FacilitySubCustomerId;
        partial void OnFacilitySubCustomerIdChanging(Nullable<global::System.Int32> value);
        partial void OnFacilitySubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> GroupSaleEndDate
        {
            get
            {
                return _GroupSaleEndDate;
            }
            set
            {
                if (_GroupSaleEndDate != value)
                {
                    OnGroupSaleEndDateChanging(value);
                    ReportPropertyChanging("GroupSaleEndDate");
                    _GroupSaleEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupSaleEndDate");
                    OnGroupSaleEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _GroupSaleEndDate;
        partial void OnGroupSaleEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnGroupSaleEndDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> InventoryFlag
        {
            get
            {
                return _InventoryFlag;
            }
            set
            {
                if (_InventoryFlag != value)
                {
                    OnInventoryFlagChanging(value);
                    ReportPropertyChanging("InventoryFlag");
                    _InventoryFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("InventoryFlag");
                    OnInventoryFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _InventoryFlag;
        partial void OnInventoryFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnInventoryFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LanguageLong
        {
            get
            {
                return _LanguageLong;
            }
            set
            {
                if (_LanguageLong != value)
                {
                    OnLanguageLongChanging(value);
                    ReportPropertyChanging("LanguageLong");
                    _LanguageLong = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LanguageLong");
                    OnLanguageLongChanged();
                }
            }
        }
        private global::System.String _LanguageLong;
        partial void OnLanguageLongChanging(global::System.String value);
        partial void OnLanguageLongChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LanguageShort
        {
            get
            {
                return _LanguageShort;
            }
            set
            {
                if (_LanguageShort != value)
                {
                    OnLanguageShortChanging(value);
                    ReportPropertyChanging("LanguageShort");
                    _LanguageShort = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LanguageShort");
                    OnLanguageShortChanged();
                }
            }
        }
        private global::System.String _LanguageShort;
        partial void OnLanguageShortChanging(global::System.String value);
        partial void OnLanguageShortChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> ListComparisonPrice
        {
            get
            {
                return _ListComparisonPrice;
            }
            set
            {
                if (_ListComparisonPrice != value)
                {
                    OnListComparisonPriceChanging(value);
                    ReportPropertyChanging("ListComparisonPrice");
                    _ListComparisonPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListComparisonPrice");
                    OnListComparisonPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _ListComparisonPrice;
        partial void OnListComparisonPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnListComparisonPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> ListPriceInBaseCurrency
        {
            get
            {
                return _ListPriceInBaseCurrency;
            }
            set
            {
                if (_ListPriceInBaseCurrency != value)
                {
                    OnListPriceInBaseCurrencyChanging(value);
                    ReportPropertyChanging("ListPriceInBaseCurrency");
                    _ListPriceInBaseCurrency = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListPriceInBaseCurrency");
                    OnListPriceInBaseCurrencyChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _ListPriceInBaseCurrency;
        partial void OnListPriceInBaseCurrencyChanging(Nullable<global::System.Decimal> value);
        partial void OnListPriceInBaseCurrencyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> ListSaleEndDate
        {
            get
            {
                return _ListSaleEndDate;
            }
            set
            {
                if (_ListSaleEndDate != value)
                {
                    OnListSaleEndDateChanging(value);
                    ReportPropertyChanging("ListSaleEndDate");
                    _ListSaleEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListSaleEndDate");
                    OnListSaleEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _ListSaleEndDate;
        partial void OnListSaleEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnListSaleEndDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String LongName
        {
            get
            {
                return _LongName;
            }
            set
            {
                if (_LongName != value)
                {
                    OnLongNameChanging(value);
                    ReportPropertyChanging("LongName");
                    _LongName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LongName");
                    OnLongNameChanged();
                }
            }
        }
        private global::System.String _LongName;
        partial void OnLongNameChanging(global::System.String value);
        partial void OnLongNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> MasterProductFlag
        {
            get
            {
                return _MasterProductFlag;
            }
            set
            {
                if (_MasterProductFlag != value)
                {
                    OnMasterProductFlagChanging(value);
                    ReportPropertyChanging("MasterProductFlag");
                    _MasterProductFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MasterProductFlag");
                    OnMasterProductFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _MasterProductFlag;
        partial void OnMasterProductFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnMasterProductFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> MaximumGroupListComparisonPrice
        {
            get
            {
                return _MaximumGroupListComparisonPrice;
            }
            set
            {
                if (_MaximumGroupListComparisonPrice != value)
                {
                    OnMaximumGroupListComparisonPriceChanging(value);
                    ReportPropertyChanging("MaximumGroupListComparisonPrice");
                    _MaximumGroupListComparisonPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MaximumGroupListComparisonPrice");
                    OnMaximumGroupListComparisonPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _MaximumGroupListComparisonPrice;
        partial void OnMaximumGroupListComparisonPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnMaximumGroupListComparisonPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> MaximumGroupMemberComparisonPrice
        {
            get
            {
                return _MaximumGroupMemberComparisonPrice;
            }
            set
            {
                if (_MaximumGroupMemberComparisonPrice != value)
                {
                    OnMaximumGroupMemberComparisonPriceChanging(value);
                    ReportPropertyChanging("MaximumGroupMemberComparisonPrice");
                    _MaximumGroupMemberComparisonPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MaximumGroupMemberComparisonPrice");
                    OnMaximumGroupMemberComparisonPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _MaximumGroupMemberComparisonPrice;
        partial void OnMaximumGroupMemberComparisonPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnMaximumGroupMemberComparisonPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> MaximumTickets
        {
            get
            {
                return _MaximumTickets;
            }
            set
            {
                if (_MaximumTickets != value)
                {
                    OnMaximumTicketsChanging(value);
                    ReportPropertyChanging("MaximumTickets");
                    _MaximumTickets = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MaximumTickets");
                    OnMaximumTicketsChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _MaximumTickets;
        partial void OnMaximumTicketsChanging(Nullable<global::System.Int32> value);
        partial void OnMaximumTicketsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> MeetingCapacity
        {
            get
            {
                return _MeetingCapacity;
            }
            set
            {
                if (_MeetingCapacity != value)
                {
                    OnMeetingCapacityChanging(value);
                    ReportPropertyChanging("MeetingCapacity");
                    _MeetingCapacity = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingCapacity");
                    OnMeetingCapacityChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _MeetingCapacity;
        partial void OnMeetingCapacityChanging(Nullable<global::System.Int32> value);
        partial void OnMeetingCapacityChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> MeetingLastRegistrationDate
        {
            get
            {
                return _MeetingLastRegistrationDate;
            }
            set
            {
                if (_MeetingLastRegistrationDate != value)
                {
                    OnMeetingLastRegistrationDateChanging(value);
                    ReportPropertyChanging("MeetingLastRegistrationDate");
                    _MeetingLastRegistrationDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingLastRegistrationDate");
                    OnMeetingLastRegistrationDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _MeetingLastRegistrationDate;
        partial void OnMeetingLastRegistrationDateChanging(Nullable<global::System.DateTime> value);
        partial void OnMeetingLastRegistrationDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> MeetingLength
        {
            get
            {
                return _MeetingLength;
            }
            set
            {
                if (_MeetingLength != value)
                {
                    OnMeetingLengthChanging(value);
                    ReportPropertyChanging("MeetingLength");
                    _MeetingLength = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingLength");
                    OnMeetingLengthChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _MeetingLength;
        partial void OnMeetingLengthChanging(Nullable<global::System.Int32> value);
        partial void OnMeetingLengthChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> MeetingRegistrations
        {
            get
            {
                return _MeetingRegistrations;
            }
            set
            {
                if (_MeetingRegistrations != value)
                {
                    OnMeetingRegistrationsChanging(value);
                    ReportPropertyChanging("MeetingRegistrations");
                    _MeetingRegistrations = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingRegistrations");
                    OnMeetingRegistrationsChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _MeetingRegistrations;
        partial void OnMeetingRegistrationsChanging(Nullable<global::System.Int32> value);
        partial void OnMeetingRegistrationsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MeetingSessionTrackCode
        {
            get
            {
                return _MeetingSessionTrackCode;
            }
            set
            {
                if (_MeetingSessionTrackCode != value)
                {
                    OnMeetingSessionTrackCodeChanging(value);
                    ReportPropertyChanging("MeetingSessionTrackCode");
                    _MeetingSessionTrackCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MeetingSessionTrackCode");
                    OnMeetingSessionTrackCodeChanged();
                }
            }
        }
        private global::System.String _MeetingSessionTrackCode;
        partial void OnMeetingSessionTrackCodeChanging(global::System.String value);
        partial void OnMeetingSessionTrackCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> MeetingStartDate
        {
            get
            {
                return _MeetingStartDate;
            }
            set
            {
                if (_MeetingStartDate != value)
                {
                    OnMeetingStartDateChanging(value);
                    ReportPropertyChanging("MeetingStartDate");
                    _MeetingStartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingStartDate");
                    OnMeetingStartDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _MeetingStartDate;
        partial void OnMeetingStartDateChanging(Nullable<global::System.DateTime> value);
        partial void OnMeetingStartDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> MeetingWaitListCapacity
        {
            get
            {
                return _MeetingWaitListCapacity;
            }
            set
            {
                if (_MeetingWaitListCapacity != value)
                {
                    OnMeetingWaitListCapacityChanging(value);
                    ReportPropertyChanging("MeetingWaitListCapacity");
                    _MeetingWaitListCapacity = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingWaitListCapacity");
                    OnMeetingWaitListCapacityChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _MeetingWaitListCapacity;
        partial void OnMeetingWaitListCapacityChanging(Nullable<global::System.Int32> value);
        partial void OnMeetingWaitListCapacityChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> MeetingWaitListRegistrations
        {
            get
            {
                return _MeetingWaitListRegistrations;
            }
            set
            {
                if (_MeetingWaitListRegistrations != value)
                {
                    OnMeetingWaitListRegistrationsChanging(value);
                    ReportPropertyChanging("MeetingWaitListRegistrations");
                    _MeetingWaitListRegistrations = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingWaitListRegistrations");
                    OnMeetingWaitListRegistrationsChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _MeetingWaitListRegistrations;
        partial void OnMeetingWaitListRegistrationsChanging(Nullable<global::System.Int32> value);
        partial void OnMeetingWaitListRegistrationsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> MemberComparisonPrice
        {
            get
            {
                return _MemberComparisonPrice;
            }
            set
            {
                if (_MemberComparisonPrice != value)
                {
                    OnMemberComparisonPriceChanging(value);
                    ReportPropertyChanging("MemberComparisonPrice");
                    _MemberComparisonPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberComparisonPrice");
                    OnMemberComparisonPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _MemberComparisonPrice;
        partial void OnMemberComparisonPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnMemberComparisonPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> MemberPriceInBaseCurrency
        {
            get
            {
                return _MemberPriceInBaseCurrency;
            }
            set
            {
                if (_MemberPriceInBaseCurrency != value)
                {
                    OnMemberPriceInBaseCurrencyChanging(value);
                    ReportPropertyChanging("MemberPriceInBaseCurrency");
                    _MemberPriceInBaseCurrency = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberPriceInBaseCurrency");
                    OnMemberPriceInBaseCurrencyChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _MemberPriceInBaseCurrency;
        partial void OnMemberPriceInBaseCurrencyChanging(Nullable<global::System.Decimal> value);
        partial void OnMemberPriceInBaseCurrencyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> MemberSaleEndDate
        {
            get
            {
                return _MemberSaleEndDate;
            }
            set
            {
                if (_MemberSaleEndDate != value)
                {
                    OnMemberSaleEndDateChanging(value);
                    ReportPropertyChanging("MemberSaleEndDate");
                    _MemberSaleEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberSaleEndDate");
                    OnMemberSaleEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _MemberSaleEndDate;
        partial void OnMemberSaleEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnMemberSaleEndDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> MembersOnlyFlag
        {
            get
            {
                return _MembersOnlyFlag;
            }
            set
            {
                if (_MembersOnlyFlag != value)
                {
                    OnMembersOnlyFlagChanging(value);
                    ReportPropertyChanging("MembersOnlyFlag");
                    _MembersOnlyFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembersOnlyFlag");
                    OnMembersOnlyFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _MembersOnlyFlag;
        partial void OnMembersOnlyFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnMembersOnlyFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> MinimumGroupListComparisonPrice
        {
            get
            {
                return _MinimumGroupListComparisonPrice;
            }
            set
            {
                if (_MinimumGroupListComparisonPrice != value)
                {
                    OnMinimumGroupListComparisonPriceChanging(value);
                    ReportPropertyChanging("MinimumGroupListComparisonPrice");
                    _MinimumGroupListComparisonPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MinimumGroupListComparisonPrice");
                    OnMinimumGroupListComparisonPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _MinimumGroupListComparisonPrice;
        partial void OnMinimumGroupListComparisonPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnMinimumGroupListComparisonPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> MinimumGroupMemberComparisonPrice
        {
            get
            {
                return _MinimumGroupMemberComparisonPrice;
            }
            set
            {
                if (_MinimumGroupMemberComparisonPrice != value)
                {
                    OnMinimumGroupMemberComparisonPriceChanging(value);
                    ReportPropertyChanging("MinimumGroupMemberComparisonPrice");
                    _MinimumGroupMemberComparisonPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MinimumGroupMemberComparisonPrice");
                    OnMinimumGroupMemberComparisonPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _MinimumGroupMemberComparisonPrice;
        partial void OnMinimumGroupMemberComparisonPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnMinimumGroupMemberComparisonPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> NextInvReceiptDate
        {
            get
            {
                return _NextInvReceiptDate;
            }
            set
            {
                if (_NextInvReceiptDate != value)
                {
                    OnNextInvReceiptDateChanging(value);
                    ReportPropertyChanging("NextInvReceiptDate");
                    _NextInvReceiptDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NextInvReceiptDate");
                    OnNextInvReceiptDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _NextInvReceiptDate;
        partial void OnNextInvReceiptDateChanging(Nullable<global::System.DateTime> value);
        partial void OnNextInvReceiptDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                if (_OrganizationId != value)
                {
                    OnOrganizationIdChanging(value);
                    ReportPropertyChanging("OrganizationId");
                    _OrganizationId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationId");
                    OnOrganizationIdChanged();
                }
            }
        }
        private global::System.String _OrganizationId;
        partial void OnOrganizationIdChanging(global::System.String value);
        partial void OnOrganizationIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrganizationUnitId
        {
            get
            {
                return _OrganizationUnitId;
            }
            set
            {
                if (_OrganizationUnitId != value)
                {
                    OnOrganizationUnitIdChanging(value);
                    ReportPropertyChanging("OrganizationUnitId");
                    _OrganizationUnitId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationUnitId");
                    OnOrganizationUnitIdChanged();
                }
            }
        }
        private global::System.String _OrganizationUnitId;
        partial void OnOrganizationUnitIdChanging(global::System.String value);
        partial void OnOrganizationUnitIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PackageSelectionTypeCodeString
        {
            get
            {
                return _PackageSelectionTypeCodeString;
            }
            set
            {
                if (_PackageSelectionTypeCodeString != value)
                {
                    OnPackageSelectionTypeCodeStringChanging(value);
                    ReportPropertyChanging("PackageSelectionTypeCodeString");
                    _PackageSelectionTypeCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PackageSelectionTypeCodeString");
                    OnPackageSelectionTypeCodeStringChanged();
                }
            }
        }
        private global::System.String _PackageSelectionTypeCodeString;
        partial void OnPackageSelectionTypeCodeStringChanging(global::System.String value);
        partial void OnPackageSelectionTypeCodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ParentProduct
        {
            get
            {
                return _ParentProduct;
            }
            set
            {
                if (_ParentProduct != value)
                {
                    OnParentProductChanging(value);
                    ReportPropertyChanging("ParentProduct");
                    _ParentProduct = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParentProduct");
                    OnParentProductChanged();
                }
            }
        }
        private global::System.String _ParentProduct;
        partial void OnParentProductChanging(global::System.String value);
        partial void OnParentProductChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductClassCodeString
        {
            get
            {
                return _ProductClassCodeString;
            }
            set
            {
                if (_ProductClassCodeString != value)
                {
                    OnProductClassCodeStringChanging(value);
                    ReportPropertyChanging("ProductClassCodeString");
                    _ProductClassCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductClassCodeString");
                    OnProductClassCodeStringChanged();
                }
            }
        }
        private global::System.String _ProductClassCodeString;
        partial void OnProductClassCodeStringChanging(global::System.String value);
        partial void OnProductClassCodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductStatusCodeString
        {
            get
            {
                return _ProductStatusCodeString;
            }
            set
            {
                if (_ProductStatusCodeString != value)
                {
                    OnProductStatusCodeStringChanging(value);
                    ReportPropertyChanging("ProductStatusCodeString");
                    _ProductStatusCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductStatusCodeString");
                    OnProductStatusCodeStringChanged();
                }
            }
        }
        private global::System.String _ProductStatusCodeString;
        partial void OnProductStatusCodeStringChanging(global::System.String value);
        partial void OnProductStatusCodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> ProductStatusDate
        {
            get
            {
                return _ProductStatusDate;
            }
            set
            {
                if (_ProductStatusDate != value)
                {
                    OnProductStatusDateChanging(value);
                    ReportPropertyChanging("ProductStatusDate");
                    _ProductStatusDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductStatusDate");
                    OnProductStatusDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _ProductStatusDate;
        partial void OnProductStatusDateChanging(Nullable<global::System.DateTime> value);
        partial void OnProductStatusDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductTypeCodeString
        {
            get
            {
                return _ProductTypeCodeString;
            }
            set
            {
                if (_ProductTypeCodeString != value)
                {
                    OnProductTypeCodeStringChanging(value);
                    ReportPropertyChanging("ProductTypeCodeString");
                    _ProductTypeCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductTypeCodeString");
                    OnProductTypeCodeStringChanged();
                }
            }
        }
        private global::System.String _ProductTypeCodeString;
        partial void OnProductTypeCodeStringChanging(global::System.String value);
        partial void OnProductTypeCodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> RatingCount
        {
            get
            {
                return _RatingCount;
            }
            set
            {
                if (_RatingCount != value)
                {
                    OnRatingCountChanging(value);
                    ReportPropertyChanging("RatingCount");
                    _RatingCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RatingCount");
                    OnRatingCountChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _RatingCount;
        partial void OnRatingCountChanging(Nullable<global::System.Int32> value);
        partial void OnRatingCountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> RenewableFlag
        {
            get
            {
                return _RenewableFlag;
            }
            set
            {
                if (_RenewableFlag != value)
                {
                    OnRenewableFlagChanging(value);
                    ReportPropertyChanging("RenewableFlag");
                    _RenewableFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RenewableFlag");
                    OnRenewableFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _RenewableFlag;
        partial void OnRenewableFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnRenewableFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> RequireLoginForPurchaseFlag
        {
            get
            {
                return _RequireLoginForPurchaseFlag;
            }
            set
            {
                if (_RequireLoginForPurchaseFlag != value)
                {
                    OnRequireLoginForPurchaseFlagChanging(value);
                    ReportPropertyChanging("RequireLoginForPurchaseFlag");
                    _RequireLoginForPurchaseFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RequireLoginForPurchaseFlag");
                    OnRequireLoginForPurchaseFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _RequireLoginForPurchaseFlag;
        partial void OnRequireLoginForPurchaseFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnRequireLoginForPurchaseFlagChanged();
    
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
                    OnShortNameChanging(value);
                    ReportPropertyChanging("ShortName");
                    _ShortName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortName");
                    OnShortNameChanged();
                }
            }
        }
        private global::System.String _ShortName;
        partial void OnShortNameChanging(global::System.String value);
        partial void OnShortNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SmallImageFileName
        {
            get
            {
                return _SmallImageFileName;
            }
            set
            {
                if (_SmallImageFileName != value)
                {
                    OnSmallImageFileNameChanging(value);
                    ReportPropertyChanging("SmallImageFileName");
                    _SmallImageFileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SmallImageFileName");
                    OnSmallImageFileNameChanged();
                }
            }
        }
        private global::System.String _SmallImageFileName;
        partial void OnSmallImageFileNameChanging(global::System.String value);
        partial void OnSmallImageFileNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> SpecialFeatureBeginDate
        {
            get
            {
                return _SpecialFeatureBeginDate;
            }
            set
            {
                if (_SpecialFeatureBeginDate != value)
                {
                    OnSpecialFeatureBeginDateChanging(value);
                    ReportPropertyChanging("SpecialFeatureBeginDate");
                    _SpecialFeatureBeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SpecialFeatureBeginDate");
                    OnSpecialFeatureBeginDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _SpecialFeatureBeginDate;
        partial void OnSpecialFeatureBeginDateChanging(Nullable<global::System.DateTime> value);
        partial void OnSpecialFeatureBeginDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> SpecialFeatureEndDate
        {
            get
            {
                return _SpecialFeatureEndDate;
            }
            set
            {
                if (_SpecialFeatureEndDate != value)
                {
                    OnSpecialFeatureEndDateChanging(value);
                    ReportPropertyChanging("SpecialFeatureEndDate");
                    _SpecialFeatureEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SpecialFeatureEndDate");
                    OnSpecialFeatureEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _SpecialFeatureEndDate;
        partial void OnSpecialFeatureEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnSpecialFeatureEndDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> SpecialFeatureFlag
        {
            get
            {
                return _SpecialFeatureFlag;
            }
            set
            {
                if (_SpecialFeatureFlag != value)
                {
                    OnSpecialFeatureFlagChanging(value);
                    ReportPropertyChanging("SpecialFeatureFlag");
                    _SpecialFeatureFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SpecialFeatureFlag");
                    OnSpecialFeatureFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _SpecialFeatureFlag;
        partial void OnSpecialFeatureFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnSpecialFeatureFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SpecialFeatureSort
        {
            get
            {
                return _SpecialFeatureSort;
            }
            set
            {
                if (_SpecialFeatureSort != value)
                {
                    OnSpecialFeatureSortChanging(value);
                    ReportPropertyChanging("SpecialFeatureSort");
                    _SpecialFeatureSort = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SpecialFeatureSort");
                    OnSpecialFeatureSortChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SpecialFeatureSort;
        partial void OnSpecialFeatureSortChanging(Nullable<global::System.Int32> value);
        partial void OnSpecialFeatureSortChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> SpecialPromoBeginDate
        {
            get
            {
                return _SpecialPromoBeginDate;
            }
            set
            {
                if (_SpecialPromoBeginDate != value)
                {
                    OnSpecialPromoBeginDateChanging(value);
                    ReportPropertyChanging("SpecialPromoBeginDate");
                    _SpecialPromoBeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SpecialPromoBeginDate");
                    OnSpecialPromoBeginDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _SpecialPromoBeginDate;
        partial void OnSpecialPromoBeginDateChanging(Nullable<global::System.DateTime> value);
        partial void OnSpecialPromoBeginDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> SpecialPromoEndDate
        {
            get
            {
                return _SpecialPromoEndDate;
            }
            set
            {
                if (_SpecialPromoEndDate != value)
                {
                    OnSpecialPromoEndDateChanging(value);
                    ReportPropertyChanging("SpecialPromoEndDate");
                    _SpecialPromoEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SpecialPromoEndDate");
                    OnSpecialPromoEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _SpecialPromoEndDate;
        partial void OnSpecialPromoEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnSpecialPromoEndDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> SpecialPromoFlag
        {
            get
            {
                return _SpecialPromoFlag;
            }
            set
            {
                if (_SpecialPromoFlag != value)
                {
                    OnSpecialPromoFlagChanging(value);
                    ReportPropertyChanging("SpecialPromoFlag");
                    _SpecialPromoFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SpecialPromoFlag");
                    OnSpecialPromoFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _SpecialPromoFlag;
        partial void OnSpecialPromoFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnSpecialPromoFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SpecialPromoSort
        {
            get
            {
                return _SpecialPromoSort;
            }
            set
            {
                if (_SpecialPromoSort != value)
                {
                    OnSpecialPromoSortChanging(value);
                    ReportPropertyChanging("SpecialPromoSort");
                    _SpecialPromoSort = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SpecialPromoSort");
                    OnSpecialPromoSortChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SpecialPromoSort;
        partial void OnSpecialPromoSortChanging(Nullable<global::System.Int32> value);
        partial void OnSpecialPromoSortChanged();
    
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
                    OnStartDateChanging(value);
                    ReportPropertyChanging("StartDate");
                    _StartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartDate");
                    OnStartDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _StartDate;
        partial void OnStartDateChanging(Nullable<global::System.DateTime> value);
        partial void OnStartDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Subsystem
        {
            get
            {
                return _Subsystem;
            }
            set
            {
                if (_Subsystem != value)
                {
                    OnSubsystemChanging(value);
                    ReportPropertyChanging("Subsystem");
                    _Subsystem = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subsystem");
                    OnSubsystemChanged();
                }
            }
        }
        private global::System.String _Subsystem;
        partial void OnSubsystemChanging(global::System.String value);
        partial void OnSubsystemChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> TotalAvailableInventory
        {
            get
            {
                return _TotalAvailableInventory;
            }
            set
            {
                if (_TotalAvailableInventory != value)
                {
                    OnTotalAvailableInventoryChanging(value);
                    ReportPropertyChanging("TotalAvailableInventory");
                    _TotalAvailableInventory = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalAvailableInventory");
                    OnTotalAvailableInventoryChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _TotalAvailableInventory;
        partial void OnTotalAvailableInventoryChanging(Nullable<global::System.Int32> value);
        partial void OnTotalAvailableInventoryChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String WebLongDescription
        {
            get
            {
                return _WebLongDescription;
            }
            set
            {
                if (_WebLongDescription != value)
                {
                    OnWebLongDescriptionChanging(value);
                    ReportPropertyChanging("WebLongDescription");
                    _WebLongDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WebLongDescription");
                    OnWebLongDescriptionChanged();
                }
            }
        }
        private global::System.String _WebLongDescription;
        partial void OnWebLongDescriptionChanging(global::System.String value);
        partial void OnWebLongDescriptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String WebShippingMessageCodeString
        {
            get
            {
                return _WebShippingMessageCodeString;
            }
            set
            {
                if (_WebShippingMessageCodeString != value)
                {
                    OnWebShippingMessageCodeStringChanging(value);
                    ReportPropertyChanging("WebShippingMessageCodeString");
                    _WebShippingMessageCodeString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WebShippingMessageCodeString");
                    OnWebShippingMessageCodeStringChanged();
                }
            }
        }
        private global::System.String _WebShippingMessageCodeString;
        partial void OnWebShippingMessageCodeStringChanging(global::System.String value);
        partial void OnWebShippingMessageCodeStringChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String WebShortDescription
        {
            get
            {
                return _WebShortDescription;
            }
            set
            {
                if (_WebShortDescription != value)
                {
                    OnWebShortDescriptionChanging(value);
                    ReportPropertyChanging("WebShortDescription");
                    _WebShortDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WebShortDescription");
                    OnWebShortDescriptionChanged();
                }
            }
        }
        private global::System.String _WebShortDescription;
        partial void OnWebShortDescriptionChanging(global::System.String value);
        partial void OnWebShortDescriptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> YourComparisonPrice
        {
            get
            {
                return _YourComparisonPrice;
            }
            set
            {
                if (_YourComparisonPrice != value)
                {
                    OnYourComparisonPriceChanging(value);
                    ReportPropertyChanging("YourComparisonPrice");
                    _YourComparisonPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourComparisonPrice");
                    OnYourComparisonPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _YourComparisonPrice;
        partial void OnYourComparisonPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnYourComparisonPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String YourPriceCurrencyCode
        {
            get
            {
                return _YourPriceCurrencyCode;
            }
            set
            {
                if (_YourPriceCurrencyCode != value)
                {
                    OnYourPriceCurrencyCodeChanging(value);
                    ReportPropertyChanging("YourPriceCurrencyCode");
                    _YourPriceCurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourPriceCurrencyCode");
                    OnYourPriceCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _YourPriceCurrencyCode;
        partial void OnYourPriceCurrencyCodeChanging(global::System.String value);
        partial void OnYourPriceCurrencyCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> YourPriceInBaseCurrency
        {
            get
            {
                return _YourPriceInBaseCurrency;
            }
            set
            {
                if (_YourPriceInBaseCurrency != value)
                {
                    OnYourPriceInBaseCurrencyChanging(value);
                    ReportPropertyChanging("YourPriceInBaseCurrency");
                    _YourPriceInBaseCurrency = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPriceInBaseCurrency");
                    OnYourPriceInBaseCurrencyChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _YourPriceInBaseCurrency;
        partial void OnYourPriceInBaseCurrencyChanging(Nullable<global::System.Decimal> value);
        partial void OnYourPriceInBaseCurrencyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> YourPriceMaxBadges
        {
            get
            {
                return _YourPriceMaxBadges;
            }
            set
            {
                if (_YourPriceMaxBadges != value)
                {
                    OnYourPriceMaxBadgesChanging(value);
                    ReportPropertyChanging("YourPriceMaxBadges");
                    _YourPriceMaxBadges = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPriceMaxBadges");
                    OnYourPriceMaxBadgesChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _YourPriceMaxBadges;
        partial void OnYourPriceMaxBadgesChanging(Nullable<global::System.Int32> value);
        partial void OnYourPriceMaxBadgesChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String YourPriceScheduleId
        {
            get
            {
                return _YourPriceScheduleId;
            }
            set
            {
                if (_YourPriceScheduleId != value)
                {
                    OnYourPriceScheduleIdChanging(value);
                    ReportPropertyChanging("YourPriceScheduleId");
                    _YourPriceScheduleId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourPriceScheduleId");
                    OnYourPriceScheduleIdChanged();
                }
            }
        }
        private global::System.String _YourPriceScheduleId;
        partial void OnYourPriceScheduleIdChanging(global::System.String value);
        partial void OnYourPriceScheduleIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> YourSaleEndDate
        {
            get
            {
                return _YourSaleEndDate;
            }
            set
            {
                if (_YourSaleEndDate != value)
                {
                    OnYourSaleEndDateChanging(value);
                    ReportPropertyChanging("YourSaleEndDate");
                    _YourSaleEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourSaleEndDate");
                    OnYourSaleEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _YourSaleEndDate;
        partial void OnYourSaleEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnYourSaleEndDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> EligibleForFreeShipping
        {
            get
            {
                return _EligibleForFreeShipping;
            }
            set
            {
                if (_EligibleForFreeShipping != value)
                {
                    OnEligibleForFreeShippingChanging(value);
                    ReportPropertyChanging("EligibleForFreeShipping");
                    _EligibleForFreeShipping = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EligibleForFreeShipping");
                    OnEligibleForFreeShippingChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _EligibleForFreeShipping;
        partial void OnEligibleForFreeShippingChanging(Nullable<global::System.Boolean> value);
        partial void OnEligibleForFreeShippingChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String QuestionnaireTitle
        {
            get
            {
                return _QuestionnaireTitle;
            }
            set
            {
                if (_QuestionnaireTitle != value)
                {
                    OnQuestionnaireTitleChanging(value);
                    ReportPropertyChanging("QuestionnaireTitle");
                    _QuestionnaireTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QuestionnaireTitle");
                    OnQuestionnaireTitleChanged();
                }
            }
        }
        private global::System.String _QuestionnaireTitle;
        partial void OnQuestionnaireTitleChanging(global::System.String value);
        partial void OnQuestionnaireTitleChanged();
        #endregion
    
    }

    #endregion

    
}

using System;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    #region WebProductView

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="WebProductView")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public partial class WebProductView : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new WebProductView object.
        /// </summary>
        /// <param name="productId">Initial value of the ProductId property.</param>
        /// <param name="addToCartFlag">Initial value of the AddToCartFlag property.</param>
        /// <param name="allowBackOrdersFlag">Initial value of the AllowBackOrdersFlag property.</param>
        /// <param name="allowRecurringGiftFlag">Initial value of the AllowRecurringGiftFlag property.</param>
        /// <param name="availableDate">Initial value of the AvailableDate property.</param>
        /// <param name="availableToOrdersFlag">Initial value of the AvailableToOrdersFlag property.</param>
        /// <param name="averageRating">Initial value of the AverageRating property.</param>
        /// <param name="currencyLockCode">Initial value of the CurrencyLockCode property.</param>
        /// <param name="displayGroupSalePriceFlag">Initial value of the DisplayGroupSalePriceFlag property.</param>
        /// <param name="ecommerceBeginDate">Initial value of the EcommerceBeginDate property.</param>
        /// <param name="ecommerceEndDate">Initial value of the EcommerceEndDate property.</param>
        /// <param name="ecommerceFlag">Initial value of the EcommerceFlag property.</param>
        /// <param name="enforceMtgInventoryFlag">Initial value of the EnforceMtgInventoryFlag property.</param>
        /// <param name="expirationDate">Initial value of the ExpirationDate property.</param>
        /// <param name="facilityMasterCustomerId">Initial value of the FacilityMasterCustomerId property.</param>
        /// <param name="facilityName">Initial value of the FacilityName property.</param>
        /// <param name="facilitySubCustomerId">Initial value of the FacilitySubCustomerId property.</param>
        /// <param name="groupSaleEndDate">Initial value of the GroupSaleEndDate property.</param>
        /// <param name="inventoryFlag">Initial value of the InventoryFlag property.</param>
        /// <param name="languageLong">Initial value of the LanguageLong property.</param>
        /// <param name="languageShort">Initial value of the LanguageShort property.</param>
        /// <param name="largeImageFileName">Initial value of the LargeImageFileName property.</param>
        /// <param name="listComparisonPrice">Initial value of the ListComparisonPrice property.</param>
        /// <param name="listPrice">Initial value of the ListPrice property.</param>
        /// <param name="listPriceInBaseCurrency">Initial value of the ListPriceInBaseCurrency property.</param>
        /// <param name="listSaleEndDate">Initial value of the ListSaleEndDate property.</param>
        /// <param name="longName">Initial value of the LongName property.</param>
        /// <param name="masterProductFlag">Initial value of the MasterProductFlag property.</param>
        /// <param name="maximumGroupListComparisonPrice">Initial value of the MaximumGroupListComparisonPrice property.</param>
        /// <param name="maximumGroupMemberComparisonPrice">Initial value of the MaximumGroupMemberComparisonPrice property.</param>
        /// <param name="maximumTickets">Initial value of the MaximumTickets property.</param>
        /// <param name="meetingCapacity">Initial value of the MeetingCapacity property.</param>
        /// <param name="meetingEndDate">Initial value of the MeetingEndDate property.</param>
        /// <param name="meetingLastRegistrationDate">Initial value of the MeetingLastRegistrationDate property.</param>
        /// <param name="meetingLength">Initial value of the MeetingLength property.</param>
        /// <param name="meetingRegistrations">Initial value of the MeetingRegistrations property.</param>
        /// <param name="meetingSessionTrackCode">Initial value of the MeetingSessionTrackCode property.</param>
        /// <param name="meetingStartDate">Initial value of the MeetingStartDate property.</param>
        /// <param name="meetingWaitListCapacity">Initial value of the MeetingWaitListCapacity property.</param>
        /// <param name="meetingWaitListRegistrations">Initial value of the MeetingWaitListRegistrations property.</param>
        /// <param name="memberComparisonPrice">Initial value of the MemberComparisonPrice property.</param>
        /// <param name="memberPrice">Initial value of the MemberPrice property.</param>
        /// <param name="memberPriceInBaseCurrency">Initial value of the MemberPriceInBaseCurrency property.</param>
        /// <param name="memberSaleEndDate">Initial value of the MemberSaleEndDate property.</param>
        /// <param name="membersOnlyFlag">Initial value of the MembersOnlyFlag property.</param>
        /// <param name="minimumGroupListComparisonPrice">Initial value of the MinimumGroupListComparisonPrice property.</param>
        /// <param name="minimumGroupMemberComparisonPrice">Initial value of the MinimumGroupMemberComparisonPrice property.</param>
        /// <param name="nextInvReceiptDate">Initial value of the NextInvReceiptDate property.</param>
        /// <param name="organizationId">Initial value of the OrganizationId property.</param>
        /// <param name="organizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="packageSelectionTypeCodeString">Initial value of the PackageSelectionTypeCodeString property.</param>
        /// <param name="parentProduct">Initial value of the ParentProduct property.</param>
        /// <param name="productClassCodeString">Initial value of the ProductClassCodeString property.</param>
        /// <param name="productCode">Initial value of the ProductCode property.</param>
        /// <param name="productStatusCodeString">Initial value of the ProductStatusCodeString property.</param>
        /// <param name="productStatusDate">Initial value of the ProductStatusDate property.</param>
        /// <param name="productTypeCodeString">Initial value of the ProductTypeCodeString property.</param>
        /// <param name="ratingCount">Initial value of the RatingCount property.</param>
        /// <param name="renewableFlag">Initial value of the RenewableFlag property.</param>
        /// <param name="requireLoginForPurchaseFlag">Initial value of the RequireLoginForPurchaseFlag property.</param>
        /// <param name="shortName">Initial value of the ShortName property.</param>
        /// <param name="smallImageFileName">Initial value of the SmallImageFileName property.</param>
        /// <param name="specialFeatureBeginDate">Initial value of the SpecialFeatureBeginDate property.</param>
        /// <param name="specialFeatureEndDate">Initial value of the SpecialFeatureEndDate property.</param>
        /// <param name="specialFeatureFlag">Initial value of the SpecialFeatureFlag property.</param>
        /// <param name="specialFeatureSort">Initial value of the SpecialFeatureSort property.</param>
        /// <param name="specialPromoBeginDate">Initial value of the SpecialPromoBeginDate property.</param>
        /// <param name="specialPromoEndDate">Initial value of the SpecialPromoEndDate property.</param>
        /// <param name="specialPromoFlag">Initial value of the SpecialPromoFlag property.</param>
        /// <param name="specialPromoSort">Initial value of the SpecialPromoSort property.</param>
        /// <param name="startDate">Initial value of the StartDate property.</param>
        /// <param name="subsystem">Initial value of the Subsystem property.</param>
        /// <param name="totalAvailableInventory">Initial value of the TotalAvailableInventory property.</param>
        /// <param name="webLongDescription">Initial value of the WebLongDescription property.</param>
        /// <param name="webShippingMessageCodeString">Initial value of the WebShippingMessageCodeString property.</param>
        /// <param name="webShortDescription">Initial value of the WebShortDescription property.</param>
        /// <param name="yourComparisonPrice">Initial value of the YourComparisonPrice property.</param>
        /// <param name="yourPrice">Initial value of the YourPrice property.</param>
        /// <param name="yourPriceCurrencyCode">Initial value of the YourPriceCurrencyCode property.</param>
        /// <param name="yourPriceInBaseCurrency">Initial value of the YourPriceInBaseCurrency property.</param>
        /// <param name="yourPriceMaxBadges">Initial value of the YourPriceMaxBadges property.</param>
        /// <param name="yourPriceRateCode">Initial value of the YourPriceRateCode property.</param>
        /// <param name="yourPriceRateStructure">Initial value of the YourPriceRateStructure property.</param>
        /// <param name="yourPriceScheduleId">Initial value of the YourPriceScheduleId property.</param>
        /// <param name="yourSaleEndDate">Initial value of the YourSaleEndDate property.</param>
        /// <param name="eligibleForFreeShipping">Initial value of the EligibleForFreeShipping property.</param>
        /// <param name="questionnaireTitle">Initial value of the QuestionnaireTitle property.</param>
        public static WebProductView CreateWebProductView(global::System.Int64 productId, global::System.Boolean addToCartFlag, global::System.Boolean allowBackOrdersFlag, global::System.Boolean allowRecurringGiftFlag, global::System.DateTime availableDate, global::System.Boolean availableToOrdersFlag, global::System.Decimal averageRating, global::System.String currencyLockCode, global::System.Boolean displayGroupSalePriceFlag, global::System.DateTime ecommerceBeginDate, global::System.DateTime ecommerceEndDate, global::System.Boolean ecommerceFlag, global::System.Boolean enforceMtgInventoryFlag, global::System.DateTime expirationDate, global::System.String facilityMasterCustomerId, global::System.String facilityName, global::System.Int32 facilitySubCustomerId, global::System.DateTime groupSaleEndDate, global::System.Boolean inventoryFlag, global::System.String languageLong, global::System.String languageShort, global::System.String largeImageFileName, global::System.Decimal listComparisonPrice, global::System.Decimal listPrice, global::System.Decimal listPriceInBaseCurrency, global::System.DateTime listSaleEndDate, global::System.String longName, global::System.Boolean masterProductFlag, global::System.Decimal maximumGroupListComparisonPrice, global::System.Decimal maximumGroupMemberComparisonPrice, global::System.Int32 maximumTickets, global::System.Int32 meetingCapacity, global::System.DateTime meetingEndDate, global::System.DateTime meetingLastRegistrationDate, global::System.Int32 meetingLength, global::System.Int32 meetingRegistrations, global::System.String meetingSessionTrackCode, global::System.DateTime meetingStartDate, global::System.Int32 meetingWaitListCapacity, global::System.Int32 meetingWaitListRegistrations, global::System.Decimal memberComparisonPrice, global::System.Decimal memberPrice, global::System.Decimal memberPriceInBaseCurrency, global::System.DateTime memberSaleEndDate, global::System.Boolean membersOnlyFlag, global::System.Decimal minimumGroupListComparisonPrice, global::System.Decimal minimumGroupMemberComparisonPrice, global::System.DateTime nextInvReceiptDate, global::System.String organizationId, global::System.String organizationUnitId, global::System.String packageSelectionTypeCodeString, global::System.String parentProduct, global::System.String productClassCodeString, global::System.String productCode, global::System.String productStatusCodeString, global::System.DateTime productStatusDate, global::System.String productTypeCodeString, global::System.Int32 ratingCount, global::System.Boolean renewableFlag, global::System.Boolean requireLoginForPurchaseFlag, global::System.String shortName, global::System.String smallImageFileName, global::System.DateTime specialFeatureBeginDate, global::System.DateTime specialFeatureEndDate, global::System.Boolean specialFeatureFlag, global::System.Int32 specialFeatureSort, global::System.DateTime specialPromoBeginDate, global::System.DateTime specialPromoEndDate, global::System.Boolean specialPromoFlag, global::System.Int32 specialPromoSort, global::System.DateTime startDate, global::System.String subsystem, global::System.Int32 totalAvailableInventory, global::System.String webLongDescription, global::System.String webShippingMessageCodeString, global::System.String webShortDescription, global::System.Decimal yourComparisonPrice, global::System.Decimal yourPrice, global::System.String yourPriceCurrencyCode, global::System.Decimal yourPriceInBaseCurrency, global::System.Int32 yourPriceMaxBadges, global::System.String yourPriceRateCode, global::System.String yourPriceRateStructure, global::System.String yourPriceScheduleId, global::System.DateTime yourSaleEndDate, global::System.Boolean eligibleForFreeShipping, global::System.String questionnaireTitle)
        {
            WebProductView webProductView = new WebProductView();
            webProductView.ProductId = productId;
            webProductView.AddToCartFlag = addToCartFlag;
            webProductView.AllowBackOrdersFlag = allowBackOrdersFlag;
            webProductView.AllowRecurringGiftFlag = allowRecurringGiftFlag;
            webProductView.AvailableDate = availableDate;
            webProductView.AvailableToOrdersFlag = availableToOrdersFlag;
            webProductView.AverageRating = averageRating;
            webProductView.CurrencyLockCode = currencyLockCode;
            webProductView.DisplayGroupSalePriceFlag = displayGroupSalePriceFlag;
            webProductView.EcommerceBeginDate = ecommerceBeginDate;
            webProductView.EcommerceEndDate = ecommerceEndDate;
            webProductView.EcommerceFlag = ecommerceFlag;
            webProductView.EnforceMtgInventoryFlag = enforceMtgInventoryFlag;
            webProductView.ExpirationDate = expirationDate;
            webProductView.FacilityMasterCustomerId = facilityMasterCustomerId;
            webProductView.FacilityName = facilityName;
            webProductView.FacilitySubCustomerId = facilitySubCustomerId;
            webProductView.GroupSaleEndDate = groupSaleEndDate;
            webProductView.InventoryFlag = inventoryFlag;
            webProductView.LanguageLong = languageLong;
            webProductView.LanguageShort = languageShort;
            webProductView.LargeImageFileName = largeImageFileName;
            webProductView.ListComparisonPrice = listComparisonPrice;
            webProductView.ListPrice = listPrice;
            webProductView.ListPriceInBaseCurrency = listPriceInBaseCurrency;
            webProductView.ListSaleEndDate = listSaleEndDate;
            webProductView.LongName = longName;
            webProductView.MasterProductFlag = masterProductFlag;
            webProductView.MaximumGroupListComparisonPrice = maximumGroupListComparisonPrice;
            webProductView.MaximumGroupMemberComparisonPrice = maximumGroupMemberComparisonPrice;
            webProductView.MaximumTickets = maximumTickets;
            webProductView.MeetingCapacity = meetingCapacity;
            webProductView.MeetingEndDate = meetingEndDate;
            webProductView.MeetingLastRegistrationDate = meetingLastRegistrationDate;
            webProductView.MeetingLength = meetingLength;
            webProductView.MeetingRegistrations = meetingRegistrations;
            webProductView.MeetingSessionTrackCode = meetingSessionTrackCode;
            webProductView.MeetingStartDate = meetingStartDate;
            webProductView.MeetingWaitListCapacity = meetingWaitListCapacity;
            webProductView.MeetingWaitListRegistrations = meetingWaitListRegistrations;
            webProductView.MemberComparisonPrice = memberComparisonPrice;
            webProductView.MemberPrice = memberPrice;
            webProductView.MemberPriceInBaseCurrency = memberPriceInBaseCurrency;
            webProductView.MemberSaleEndDate = memberSaleEndDate;
            webProductView.MembersOnlyFlag = membersOnlyFlag;
            webProductView.MinimumGroupListComparisonPrice = minimumGroupListComparisonPrice;
            webProductView.MinimumGroupMemberComparisonPrice = minimumGroupMemberComparisonPrice;
            webProductView.NextInvReceiptDate = nextInvReceiptDate;
            webProductView.OrganizationId = organizationId;
            webProductView.OrganizationUnitId = organizationUnitId;
            webProductView.PackageSelectionTypeCodeString = packageSelectionTypeCodeString;
            webProductView.ParentProduct = parentProduct;
            webProductView.ProductClassCodeString = productClassCodeString;
            webProductView.ProductCode = productCode;
            webProductView.ProductStatusCodeString = productStatusCodeString;
            webProductView.ProductStatusDate = productStatusDate;
            webProductView.ProductTypeCodeString = productTypeCodeString;
            webProductView.RatingCount = ratingCount;
            webProductView.RenewableFlag = renewableFlag;
            webProductView.RequireLoginForPurchaseFlag = requireLoginForPurchaseFlag;
            webProductView.ShortName = shortName;
            webProductView.SmallImageFileName = smallImageFileName;
            webProductView.SpecialFeatureBeginDate = specialFeatureBeginDate;
            webProductView.SpecialFeatureEndDate = specialFeatureEndDate;
            webProductView.SpecialFeatureFlag = specialFeatureFlag;
            webProductView.SpecialFeatureSort = specialFeatureSort;
            webProductView.SpecialPromoBeginDate = specialPromoBeginDate;
            webProductView.SpecialPromoEndDate = specialPromoEndDate;
            webProductView.SpecialPromoFlag = specialPromoFlag;
            webProductView.SpecialPromoSort = specialPromoSort;
            webProductView.StartDate = startDate;
            webProductView.Subsystem = subsystem;
            webProductView.TotalAvailableInventory = totalAvailableInventory;
            webProductView.WebLongDescription = webLongDescription;
            webProductView.WebShippingMessageCodeString = webShippingMessageCodeString;
            webProductView.WebShortDescription = webShortDescription;
            webProductView.YourComparisonPrice = yourComparisonPrice;
            webProductView.YourPrice = yourPrice;
            webProductView.YourPriceCurrencyCode = yourPriceCurrencyCode;
            webProductView.YourPriceInBaseCurrency = yourPriceInBaseCurrency;
            webProductView.YourPriceMaxBadges = yourPriceMaxBadges;
            webProductView.YourPriceRateCode = yourPriceRateCode;
            webProductView.YourPriceRateStructure = yourPriceRateStructure;
            webProductView.YourPriceScheduleId = yourPriceScheduleId;
            webProductView.YourSaleEndDate = yourSaleEndDate;
            webProductView.EligibleForFreeShipping = eligibleForFreeShipping;
            webProductView.QuestionnaireTitle = questionnaireTitle;
            return webProductView;
        }

        #endregion

        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _ProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Boolean? AddToCartFlag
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
                    _AddToCartFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddToCartFlag");
                    OnAddToCartFlagChanged();
                }
            }
        }
        private global::System.Boolean? _AddToCartFlag;
        partial void OnAddToCartFlagChanging(global::System.Boolean? value);
        partial void OnAddToCartFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Boolean? AllowBackOrdersFlag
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
                    _AllowBackOrdersFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowBackOrdersFlag");
                    OnAllowBackOrdersFlagChanged();
                }
            }
        }
        private global::System.Boolean? _AllowBackOrdersFlag;
        partial void OnAllowBackOrdersFlagChanging(global::System.Boolean? value);
        partial void OnAllowBackOrdersFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Boolean? AllowRecurringGiftFlag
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
                    _AllowRecurringGiftFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowRecurringGiftFlag");
                    OnAllowRecurringGiftFlagChanged();
                }
            }
        }
        private global::System.Boolean? _AllowRecurringGiftFlag;
        partial void OnAllowRecurringGiftFlagChanging(global::System.Boolean? value);
        partial void OnAllowRecurringGiftFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _AvailableDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Boolean? AvailableToOrdersFlag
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
                    _AvailableToOrdersFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableToOrdersFlag");
                    OnAvailableToOrdersFlagChanged();
                }
            }
        }
        private global::System.Boolean? _AvailableToOrdersFlag;
        partial void OnAvailableToOrdersFlagChanging(global::System.Boolean? value);
        partial void OnAvailableToOrdersFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Decimal? AverageRating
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
                    _AverageRating = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AverageRating");
                    OnAverageRatingChanged();
                }
            }
        }
        private global::System.Decimal? _AverageRating;
        partial void OnAverageRatingChanging(global::System.Decimal? value);
        partial void OnAverageRatingChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _CurrencyLockCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Boolean? DisplayGroupSalePriceFlag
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
                    _DisplayGroupSalePriceFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayGroupSalePriceFlag");
                    OnDisplayGroupSalePriceFlagChanged();
                }
            }
        }
        private global::System.Boolean? _DisplayGroupSalePriceFlag;
        partial void OnDisplayGroupSalePriceFlagChanging(global::System.Boolean? value);
        partial void OnDisplayGroupSalePriceFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _EcommerceBeginDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _EcommerceEndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Boolean? EcommerceFlag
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
                    _EcommerceFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EcommerceFlag");
                    OnEcommerceFlagChanged();
                }
            }
        }
        private global::System.Boolean? _EcommerceFlag;
        partial void OnEcommerceFlagChanging(global::System.Boolean? value);
        partial void OnEcommerceFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Boolean? EnforceMtgInventoryFlag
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
                    _EnforceMtgInventoryFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EnforceMtgInventoryFlag");
                    OnEnforceMtgInventoryFlagChanged();
                }
            }
        }
        private global::System.Boolean? _EnforceMtgInventoryFlag;
        partial void OnEnforceMtgInventoryFlagChanging(global::System.Boolean? value);
        partial void OnEnforceMtgInventoryFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _ExpirationDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _FacilityMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _FacilityName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int32? FacilitySubCustomerId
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
                    _FacilitySubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FacilitySubCustomerId");
                    OnFacilitySubCustomerIdChanged();
                }
            }
        }
        private global::System.Int32? _FacilitySubCustomerId;
        partial void OnFacilitySubCustomerIdChanging(global::System.Int32? value);
        partial void OnFacilitySubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _GroupSaleEndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Boolean? InventoryFlag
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
                    _InventoryFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("InventoryFlag");
                    OnInventoryFlagChanged();
                }
            }
        }
        private global::System.Boolean? _InventoryFlag;
        partial void OnInventoryFlagChanging(global::System.Boolean? value);
        partial void OnInventoryFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _LanguageLong = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _LanguageShort = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _LargeImageFileName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Decimal? ListComparisonPrice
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
                    _ListComparisonPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListComparisonPrice");
                    OnListComparisonPriceChanged();
                }
            }
        }
        private global::System.Decimal? _ListComparisonPrice;
        partial void OnListComparisonPriceChanging(global::System.Decimal? value);
        partial void OnListComparisonPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Decimal? ListPrice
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
                    _ListPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListPrice");
                    OnListPriceChanged();
                }
            }
        }
        private global::System.Decimal? _ListPrice;
        partial void OnListPriceChanging(global::System.Decimal? value);
        partial void OnListPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Decimal? ListPriceInBaseCurrency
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
                    _ListPriceInBaseCurrency = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListPriceInBaseCurrency");
                    OnListPriceInBaseCurrencyChanged();
                }
            }
        }
        private global::System.Decimal? _ListPriceInBaseCurrency;
        partial void OnListPriceInBaseCurrencyChanging(global::System.Decimal? value);
        partial void OnListPriceInBaseCurrencyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _ListSaleEndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _LongName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Boolean? MasterProductFlag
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
                    _MasterProductFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MasterProductFlag");
                    OnMasterProductFlagChanged();
                }
            }
        }
        private global::System.Boolean? _MasterProductFlag;
        partial void OnMasterProductFlagChanging(global::System.Boolean? value);
        partial void OnMasterProductFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Decimal? MaximumGroupListComparisonPrice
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
                    _MaximumGroupListComparisonPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MaximumGroupListComparisonPrice");
                    OnMaximumGroupListComparisonPriceChanged();
                }
            }
        }
        private global::System.Decimal? _MaximumGroupListComparisonPrice;
        partial void OnMaximumGroupListComparisonPriceChanging(global::System.Decimal? value);
        partial void OnMaximumGroupListComparisonPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Decimal? MaximumGroupMemberComparisonPrice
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
                    _MaximumGroupMemberComparisonPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MaximumGroupMemberComparisonPrice");
                    OnMaximumGroupMemberComparisonPriceChanged();
                }
            }
        }
        private global::System.Decimal? _MaximumGroupMemberComparisonPrice;
        partial void OnMaximumGroupMemberComparisonPriceChanging(global::System.Decimal? value);
        partial void OnMaximumGroupMemberComparisonPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int32? MaximumTickets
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
                    _MaximumTickets = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MaximumTickets");
                    OnMaximumTicketsChanged();
                }
            }
        }
        private global::System.Int32? _MaximumTickets;
        partial void OnMaximumTicketsChanging(global::System.Int32? value);
        partial void OnMaximumTicketsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int32? MeetingCapacity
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
                    _MeetingCapacity = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingCapacity");
                    OnMeetingCapacityChanged();
                }
            }
        }
        private global::System.Int32? _MeetingCapacity;
        partial void OnMeetingCapacityChanging(global::System.Int32? value);
        partial void OnMeetingCapacityChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _MeetingEndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _MeetingLastRegistrationDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int32? MeetingLength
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
                    _MeetingLength = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingLength");
                    OnMeetingLengthChanged();
                }
            }
        }
        private global::System.Int32? _MeetingLength;
        partial void OnMeetingLengthChanging(global::System.Int32? value);
        partial void OnMeetingLengthChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int32? MeetingRegistrations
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
                    _MeetingRegistrations = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingRegistrations");
                    OnMeetingRegistrationsChanged();
                }
            }
        }
        private global::System.Int32? _MeetingRegistrations;
        partial void OnMeetingRegistrationsChanging(global::System.Int32? value);
        partial void OnMeetingRegistrationsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _MeetingSessionTrackCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _MeetingStartDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int32? MeetingWaitListCapacity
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
                    _MeetingWaitListCapacity = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingWaitListCapacity");
                    OnMeetingWaitListCapacityChanged();
                }
            }
        }
        private global::System.Int32? _MeetingWaitListCapacity;
        partial void OnMeetingWaitListCapacityChanging(global::System.Int32? value);
        partial void OnMeetingWaitListCapacityChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int32? MeetingWaitListRegistrations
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
                    _MeetingWaitListRegistrations = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingWaitListRegistrations");
                    OnMeetingWaitListRegistrationsChanged();
                }
            }
        }
        private global::System.Int32? _MeetingWaitListRegistrations;
        partial void OnMeetingWaitListRegistrationsChanging(global::System.Int32? value);
        partial void OnMeetingWaitListRegistrationsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Decimal? MemberComparisonPrice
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
                    _MemberComparisonPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberComparisonPrice");
                    OnMemberComparisonPriceChanged();
                }
            }
        }
        private global::System.Decimal? _MemberComparisonPrice;
        partial void OnMemberComparisonPriceChanging(global::System.Decimal? value);
        partial void OnMemberComparisonPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Decimal? MemberPrice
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
                    _MemberPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberPrice");
                    OnMemberPriceChanged();
                }
            }
        }
        private global::System.Decimal? _MemberPrice;
        partial void OnMemberPriceChanging(global::System.Decimal? value);
        partial void OnMemberPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Decimal? MemberPriceInBaseCurrency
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
                    _MemberPriceInBaseCurrency = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberPriceInBaseCurrency");
                    OnMemberPriceInBaseCurrencyChanged();
                }
            }
        }
        private global::System.Decimal? _MemberPriceInBaseCurrency;
        partial void OnMemberPriceInBaseCurrencyChanging(global::System.Decimal? value);
        partial void OnMemberPriceInBaseCurrencyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _MemberSaleEndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Boolean? MembersOnlyFlag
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
                    _MembersOnlyFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembersOnlyFlag");
                    OnMembersOnlyFlagChanged();
                }
            }
        }
        private global::System.Boolean? _MembersOnlyFlag;
        partial void OnMembersOnlyFlagChanging(global::System.Boolean? value);
        partial void OnMembersOnlyFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Decimal? MinimumGroupListComparisonPrice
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
                    _MinimumGroupListComparisonPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MinimumGroupListComparisonPrice");
                    OnMinimumGroupListComparisonPriceChanged();
                }
            }
        }
        private global::System.Decimal? _MinimumGroupListComparisonPrice;
        partial void OnMinimumGroupListComparisonPriceChanging(global::System.Decimal? value);
        partial void OnMinimumGroupListComparisonPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Decimal? MinimumGroupMemberComparisonPrice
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
                    _MinimumGroupMemberComparisonPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MinimumGroupMemberComparisonPrice");
                    OnMinimumGroupMemberComparisonPriceChanged();
                }
            }
        }
        private global::System.Decimal? _MinimumGroupMemberComparisonPrice;
        partial void OnMinimumGroupMemberComparisonPriceChanging(global::System.Decimal? value);
        partial void OnMinimumGroupMemberComparisonPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _NextInvReceiptDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _OrganizationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _OrganizationUnitId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _PackageSelectionTypeCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _ParentProduct = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _ProductClassCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _ProductCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _ProductStatusCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _ProductStatusDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _ProductTypeCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int32? RatingCount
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
                    _RatingCount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RatingCount");
                    OnRatingCountChanged();
                }
            }
        }
        private global::System.Int32? _RatingCount;
        partial void OnRatingCountChanging(global::System.Int32? value);
        partial void OnRatingCountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Boolean? RenewableFlag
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
                    _RenewableFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RenewableFlag");
                    OnRenewableFlagChanged();
                }
            }
        }
        private global::System.Boolean? _RenewableFlag;
        partial void OnRenewableFlagChanging(global::System.Boolean? value);
        partial void OnRenewableFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Boolean? RequireLoginForPurchaseFlag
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
                    _RequireLoginForPurchaseFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RequireLoginForPurchaseFlag");
                    OnRequireLoginForPurchaseFlagChanged();
                }
            }
        }
        private global::System.Boolean? _RequireLoginForPurchaseFlag;
        partial void OnRequireLoginForPurchaseFlagChanging(global::System.Boolean? value);
        partial void OnRequireLoginForPurchaseFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _ShortName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _SmallImageFileName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _SpecialFeatureBeginDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _SpecialFeatureEndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Boolean? SpecialFeatureFlag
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
                    _SpecialFeatureFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SpecialFeatureFlag");
                    OnSpecialFeatureFlagChanged();
                }
            }
        }
        private global::System.Boolean? _SpecialFeatureFlag;
        partial void OnSpecialFeatureFlagChanging(global::System.Boolean? value);
        partial void OnSpecialFeatureFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int32? SpecialFeatureSort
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
                    _SpecialFeatureSort = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SpecialFeatureSort");
                    OnSpecialFeatureSortChanged();
                }
            }
        }
        private global::System.Int32? _SpecialFeatureSort;
        partial void OnSpecialFeatureSortChanging(global::System.Int32? value);
        partial void OnSpecialFeatureSortChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _SpecialPromoBeginDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _SpecialPromoEndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Boolean? SpecialPromoFlag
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
                    _SpecialPromoFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SpecialPromoFlag");
                    OnSpecialPromoFlagChanged();
                }
            }
        }
        private global::System.Boolean? _SpecialPromoFlag;
        partial void OnSpecialPromoFlagChanging(global::System.Boolean? value);
        partial void OnSpecialPromoFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int32? SpecialPromoSort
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
                    _SpecialPromoSort = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SpecialPromoSort");
                    OnSpecialPromoSortChanged();
                }
            }
        }
        private global::System.Int32? _SpecialPromoSort;
        partial void OnSpecialPromoSortChanging(global::System.Int32? value);
        partial void OnSpecialPromoSortChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _StartDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _Subsystem = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int32? TotalAvailableInventory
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
                    _TotalAvailableInventory = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalAvailableInventory");
                    OnTotalAvailableInventoryChanged();
                }
            }
        }
        private global::System.Int32? _TotalAvailableInventory;
        partial void OnTotalAvailableInventoryChanging(global::System.Int32? value);
        partial void OnTotalAvailableInventoryChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _WebLongDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _WebShippingMessageCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _WebShortDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Decimal? YourComparisonPrice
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
                    _YourComparisonPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourComparisonPrice");
                    OnYourComparisonPriceChanged();
                }
            }
        }
        private global::System.Decimal? _YourComparisonPrice;
        partial void OnYourComparisonPriceChanging(global::System.Decimal? value);
        partial void OnYourComparisonPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Decimal? YourPrice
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
                    _YourPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPrice");
                    OnYourPriceChanged();
                }
            }
        }
        private global::System.Decimal? _YourPrice;
        partial void OnYourPriceChanging(global::System.Decimal? value);
        partial void OnYourPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _YourPriceCurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Decimal? YourPriceInBaseCurrency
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
                    _YourPriceInBaseCurrency = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPriceInBaseCurrency");
                    OnYourPriceInBaseCurrencyChanged();
                }
            }
        }
        private global::System.Decimal? _YourPriceInBaseCurrency;
        partial void OnYourPriceInBaseCurrencyChanging(global::System.Decimal? value);
        partial void OnYourPriceInBaseCurrencyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Int32? YourPriceMaxBadges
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
                    _YourPriceMaxBadges = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPriceMaxBadges");
                    OnYourPriceMaxBadgesChanged();
                }
            }
        }
        private global::System.Int32? _YourPriceMaxBadges;
        partial void OnYourPriceMaxBadgesChanging(global::System.Int32? value);
        partial void OnYourPriceMaxBadgesChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _YourPriceRateCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _YourPriceRateStructure = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _YourPriceScheduleId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _YourSaleEndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Boolean? EligibleForFreeShipping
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
                    _EligibleForFreeShipping = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EligibleForFreeShipping");
                    OnEligibleForFreeShippingChanged();
                }
            }
        }
        private global::System.Boolean? _EligibleForFreeShipping;
        partial void OnEligibleForFreeShippingChanging(global::System.Boolean? value);
        partial void OnEligibleForFreeShippingChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _QuestionnaireTitle = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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

    #endregion
}

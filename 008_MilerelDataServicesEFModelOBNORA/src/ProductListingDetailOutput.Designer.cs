using System;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductListingDetailOutput")]
    public partial class ProductListingDetailOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new ProductListingDetailOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        /// <param name="ProductCode">Initial value of the ProductCode property.</param>
        /// <param name="ParentProduct">Initial value of the ParentProduct property.</param>
        /// <param name="ProductName">Initial value of the ProductName property.</param>
        /// <param name="ShortDescription">Initial value of the ShortDescription property.</param>
        /// <param name="LongDescription">Initial value of the LongDescription property.</param>
        /// <param name="Subsystem">Initial value of the Subsystem property.</param>
        /// <param name="ListPrice">Initial value of the ListPrice property.</param>
        /// <param name="ListSalePrice">Initial value of the ListSalePrice property.</param>
        /// <param name="MemberPrice">Initial value of the MemberPrice property.</param>
        /// <param name="MemberSalePrice">Initial value of the MemberSalePrice property.</param>
        /// <param name="YourPrice">Initial value of the YourPrice property.</param>
        /// <param name="YourSalePrice">Initial value of the YourSalePrice property.</param>
        /// <param name="SalePriceEndDate">Initial value of the SalePriceEndDate property.</param>
        /// <param name="CurrencySymbol">Initial value of the CurrencySymbol property.</param>
        /// <param name="IsUmbrellaProduct">Initial value of the IsUmbrellaProduct property.</param>
        /// <param name="NumberInStock">Initial value of the NumberInStock property.</param>
        /// <param name="Discontinued">Initial value of the Discontinued property.</param>
        /// <param name="MeetingFull">Initial value of the MeetingFull property.</param>
        /// <param name="BackorderAvailable">Initial value of the BackorderAvailable property.</param>
        /// <param name="MembersOnly">Initial value of the MembersOnly property.</param>
        /// <param name="Rating">Initial value of the Rating property.</param>
        /// <param name="RatingCount">Initial value of the RatingCount property.</param>
        /// <param name="BeginDate">Initial value of the BeginDate property.</param>
        /// <param name="EndDate">Initial value of the EndDate property.</param>
        /// <param name="ShippingMessage">Initial value of the ShippingMessage property.</param>
        /// <param name="SmallImageFileName">Initial value of the SmallImageFileName property.</param>
        /// <param name="LargeImageFileName">Initial value of the LargeImageFileName property.</param>
        /// <param name="Alternate1SmallImageFileName">Initial value of the Alternate1SmallImageFileName property.</param>
        /// <param name="Alternate1LargeImageFileName">Initial value of the Alternate1LargeImageFileName property.</param>
        /// <param name="Alternate2SmallImageFileName">Initial value of the Alternate2SmallImageFileName property.</param>
        /// <param name="Alternate2LargeImageFileName">Initial value of the Alternate2LargeImageFileName property.</param>
        /// <param name="GroupMinListPrice">Initial value of the GroupMinListPrice property.</param>
        /// <param name="GroupMaxListPrice">Initial value of the GroupMaxListPrice property.</param>
        /// <param name="GroupMinMemberPrice">Initial value of the GroupMinMemberPrice property.</param>
        /// <param name="GroupMaxMemberPrice">Initial value of the GroupMaxMemberPrice property.</param>
        /// <param name="DisplayGroupSalePrice">Initial value of the DisplayGroupSalePrice property.</param>
        /// <param name="GroupSaleEndDate">Initial value of the GroupSaleEndDate property.</param>
        /// <param name="FlexibleGift">Initial value of the FlexibleGift property.</param>
        /// <param name="RecurringGift">Initial value of the RecurringGift property.</param>
        /// <param name="MeetingCancelled">Initial value of the MeetingCancelled property.</param>
        /// <param name="PreorderAvailable">Initial value of the PreorderAvailable property.</param>
        /// <param name="PreorderAvailableDate">Initial value of the PreorderAvailableDate property.</param>
        /// <param name="MeetingWaitlistAvailable">Initial value of the MeetingWaitlistAvailable property.</param>
        /// <param name="MeetingLimitedSeatsAvailable">Initial value of the MeetingLimitedSeatsAvailable property.</param>
        /// <param name="MeetingAvailableSeatsCount">Initial value of the MeetingAvailableSeatsCount property.</param>
        /// <param name="LimitedQuantityAvailable">Initial value of the LimitedQuantityAvailable property.</param>
        /// <param name="SubscriptionPrintEditionFlag">Initial value of the SubscriptionPrintEditionFlag property.</param>
        /// <param name="SubscriptionDigitalEditionFlag">Initial value of the SubscriptionDigitalEditionFlag property.</param>
        /// <param name="SubscriptionFrequency">Initial value of the SubscriptionFrequency property.</param>
        /// <param name="InventoryIsbn">Initial value of the InventoryIsbn property.</param>
        /// <param name="DigitalContentDeliveryIsbn">Initial value of the DigitalContentDeliveryIsbn property.</param>
        /// <param name="ProductClassCode">Initial value of the ProductClassCode property.</param>
        /// <param name="NextInventoryAvailableDate">Initial value of the NextInventoryAvailableDate property.</param>
        /// <param name="PackageDiscountPercentage">Initial value of the PackageDiscountPercentage property.</param>
        /// <param name="ShoppingCartTag">Initial value of the ShoppingCartTag property.</param>
        /// <param name="AllowGroupPurchase">Initial value of the AllowGroupPurchase property.</param>
        /// <param name="CECredit">Initial value of the CECredit property.</param>
        /// <param name="OriginalShortDescription">Initial value of the OriginalShortDescription property.</param>
        /// <param name="OriginalLongDescription">Initial value of the OriginalLongDescription property.</param>
        /// <param name="EligibleForFreeShipping">Initial value of the EligibleForFreeShipping property.</param>
        /// <param name="ProductTypeCode">Initial value of the ProductTypeCode property.</param>
        /// <param name="FacilityAddress">Initial value of the FacilityAddress property.</param>
        /// <param name="Location">Initial value of the Location property.</param>
        /// <param name="AddToCartFlag">Initial value of the AddToCartFlag property.</param>
        /// <param name="Keywords">Initial value of the Keywords property.</param>
        /// <param name="SEOTitleContent">Initial value of the SEOTitleContent property.</param>
        /// <param name="SEODescriptionContent">Initial value of the SEODescriptionContent property.</param>
        /// <param name="SEOTwitterUsername">Initial value of the SEOTwitterUsername property.</param>
        /// <param name="SEOKeywordsContent">Initial value of the SEOKeywordsContent property.</param>
        /// <param name="PageURLMask">Initial value of the PageURLMask property.</param>
        /// <param name="DefaultImageAltText">Initial value of the DefaultImageAltText property.</param>
        /// <param name="Alt1ImageAltText">Initial value of the Alt1ImageAltText property.</param>
        /// <param name="Alt2ImageAltText">Initial value of the Alt2ImageAltText property.</param>
        /// <param name="OperationResult">Initial value of the OperationResult property.</param>
        /// <param name="RedirectProductID">Initial value of the RedirectProductID property.</param>
        /// <param name="DCDPreorderAvailableDate">Initial value of the DCDPreorderAvailableDate property.</param>
        /// <param name="ProductRenewableFlag">Initial value of the ProductRenewableFlag property.</param>
        /// <param name="QuestionaireTitle">Initial value of the QuestionaireTitle property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static ProductListingDetailOutput CreateProductListingDetailOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 ProductID, global::System.String ProductCode, global::System.String ParentProduct, global::System.String ProductName, global::System.String ShortDescription, global::System.String LongDescription, global::System.String Subsystem, global::System.Decimal ListPrice, global::System.Decimal ListSalePrice, global::System.Decimal MemberPrice, global::System.Decimal MemberSalePrice, global::System.Decimal YourPrice, global::System.Decimal YourSalePrice, global::System.DateTime SalePriceEndDate, global::System.String CurrencySymbol, global::System.Boolean IsUmbrellaProduct, global::System.Int32 NumberInStock, global::System.Boolean Discontinued, global::System.Boolean MeetingFull, global::System.Boolean BackorderAvailable, global::System.Boolean MembersOnly, global::System.Decimal Rating, global::System.Int32 RatingCount, global::System.DateTime BeginDate, global::System.DateTime EndDate, global::System.String ShippingMessage, global::System.String SmallImageFileName, global::System.String LargeImageFileName, global::System.String Alternate1SmallImageFileName, global::System.String Alternate1LargeImageFileName, global::System.String Alternate2SmallImageFileName, global::System.String Alternate2LargeImageFileName, global::System.Decimal GroupMinListPrice, global::System.Decimal GroupMaxListPrice, global::System.Decimal GroupMinMemberPrice, global::System.Decimal GroupMaxMemberPrice, global::System.Boolean DisplayGroupSalePrice, global::System.DateTime GroupSaleEndDate, global::System.Boolean FlexibleGift, global::System.Boolean RecurringGift, global::System.Boolean MeetingCancelled, global::System.Boolean PreorderAvailable, global::System.DateTime PreorderAvailableDate, global::System.Boolean MeetingWaitlistAvailable, global::System.Boolean MeetingLimitedSeatsAvailable, global::System.Int32 MeetingAvailableSeatsCount, global::System.Boolean LimitedQuantityAvailable, global::System.Boolean SubscriptionPrintEditionFlag, global::System.Boolean SubscriptionDigitalEditionFlag, global::System.String SubscriptionFrequency, global::System.String InventoryIsbn, global::System.String DigitalContentDeliveryIsbn, global::System.String ProductClassCode, global::System.DateTime NextInventoryAvailableDate, global::System.Decimal PackageDiscountPercentage, global::System.String ShoppingCartTag, global::System.Boolean AllowGroupPurchase, global::System.String CECredit, global::System.String OriginalShortDescription, global::System.String OriginalLongDescription, global::System.Boolean EligibleForFreeShipping, global::System.String ProductTypeCode, global::System.String FacilityAddress, global::System.String Location, global::System.Boolean AddToCartFlag, global::System.String Keywords, global::System.String SEOTitleContent, global::System.String SEODescriptionContent, global::System.String SEOTwitterUsername, global::System.String SEOKeywordsContent, global::System.String PageURLMask, global::System.String DefaultImageAltText, global::System.String Alt1ImageAltText, global::System.String Alt2ImageAltText, global::System.Int32 OperationResult, global::System.Int32 RedirectProductID, global::System.DateTime DCDPreorderAvailableDate, global::System.Boolean ProductRenewableFlag, global::System.String QuestionaireTitle, global::System.Boolean operationResult)
        {
            ProductListingDetailOutput productListingDetailOutput = new ProductListingDetailOutput();
            productListingDetailOutput.InternalKey = InternalKey;
            productListingDetailOutput.NavigationKey = NavigationKey;
            productListingDetailOutput.ProductID = ProductID;
            productListingDetailOutput.ProductCode = ProductCode;
            productListingDetailOutput.ParentProduct = ParentProduct;
            productListingDetailOutput.ProductName = ProductName;
            productListingDetailOutput.ShortDescription = ShortDescription;
            productListingDetailOutput.LongDescription = LongDescription;
            productListingDetailOutput.Subsystem = Subsystem;
            productListingDetailOutput.ListPrice = ListPrice;
            productListingDetailOutput.ListSalePrice = ListSalePrice;
            productListingDetailOutput.MemberPrice = MemberPrice;
            productListingDetailOutput.MemberSalePrice = MemberSalePrice;
            productListingDetailOutput.YourPrice = YourPrice;
            productListingDetailOutput.YourSalePrice = YourSalePrice;
            productListingDetailOutput.SalePriceEndDate = SalePriceEndDate;
            productListingDetailOutput.CurrencySymbol = CurrencySymbol;
            productListingDetailOutput.IsUmbrellaProduct = IsUmbrellaProduct;
            productListingDetailOutput.NumberInStock = NumberInStock;
            productListingDetailOutput.Discontinued = Discontinued;
            productListingDetailOutput.MeetingFull = MeetingFull;
            productListingDetailOutput.BackorderAvailable = BackorderAvailable;
            productListingDetailOutput.MembersOnly = MembersOnly;
            productListingDetailOutput.Rating = Rating;
            productListingDetailOutput.RatingCount = RatingCount;
            productListingDetailOutput.BeginDate = BeginDate;
            productListingDetailOutput.EndDate = EndDate;
            productListingDetailOutput.ShippingMessage = ShippingMessage;
            productListingDetailOutput.SmallImageFileName = SmallImageFileName;
            productListingDetailOutput.LargeImageFileName = LargeImageFileName;
            productListingDetailOutput.Alternate1SmallImageFileName = Alternate1SmallImageFileName;
            productListingDetailOutput.Alternate1LargeImageFileName = Alternate1LargeImageFileName;
            productListingDetailOutput.Alternate2SmallImageFileName = Alternate2SmallImageFileName;
            productListingDetailOutput.Alternate2LargeImageFileName = Alternate2LargeImageFileName;
            productListingDetailOutput.GroupMinListPrice = GroupMinListPrice;
            productListingDetailOutput.GroupMaxListPrice = GroupMaxListPrice;
            productListingDetailOutput.GroupMinMemberPrice = GroupMinMemberPrice;
            productListingDetailOutput.GroupMaxMemberPrice = GroupMaxMemberPrice;
            productListingDetailOutput.DisplayGroupSalePrice = DisplayGroupSalePrice;
            productListingDetailOutput.GroupSaleEndDate = GroupSaleEndDate;
            productListingDetailOutput.FlexibleGift = FlexibleGift;
            productListingDetailOutput.RecurringGift = RecurringGift;
            productListingDetailOutput.MeetingCancelled = MeetingCancelled;
            productListingDetailOutput.PreorderAvailable = PreorderAvailable;
            productListingDetailOutput.PreorderAvailableDate = PreorderAvailableDate;
            productListingDetailOutput.MeetingWaitlistAvailable = MeetingWaitlistAvailable;
            productListingDetailOutput.MeetingLimitedSeatsAvailable = MeetingLimitedSeatsAvailable;
            productListingDetailOutput.MeetingAvailableSeatsCount = MeetingAvailableSeatsCount;
            productListingDetailOutput.LimitedQuantityAvailable = LimitedQuantityAvailable;
            productListingDetailOutput.SubscriptionPrintEditionFlag = SubscriptionPrintEditionFlag;
            productListingDetailOutput.SubscriptionDigitalEditionFlag = SubscriptionDigitalEditionFlag;
            productListingDetailOutput.SubscriptionFrequency = SubscriptionFrequency;
            productListingDetailOutput.InventoryIsbn = InventoryIsbn;
            productListingDetailOutput.DigitalContentDeliveryIsbn = DigitalContentDeliveryIsbn;
            productListingDetailOutput.ProductClassCode = ProductClassCode;
            productListingDetailOutput.NextInventoryAvailableDate = NextInventoryAvailableDate;
            productListingDetailOutput.PackageDiscountPercentage = PackageDiscountPercentage;
            productListingDetailOutput.ShoppingCartTag = ShoppingCartTag;
            productListingDetailOutput.AllowGroupPurchase = AllowGroupPurchase;
            productListingDetailOutput.CECredit = CECredit;
            productListingDetailOutput.OriginalShortDescription = OriginalShortDescription;
            productListingDetailOutput.OriginalLongDescription = OriginalLongDescription;
            productListingDetailOutput.EligibleForFreeShipping = EligibleForFreeShipping;
            productListingDetailOutput.ProductTypeCode = ProductTypeCode;
            productListingDetailOutput.FacilityAddress = FacilityAddress;
            productListingDetailOutput.Location = Location;
            productListingDetailOutput.AddToCartFlag = AddToCartFlag;
            productListingDetailOutput.Keywords = Keywords;
            productListingDetailOutput.SEOTitleContent = SEOTitleContent;
            productListingDetailOutput.SEODescriptionContent = SEODescriptionContent;
            productListingDetailOutput.SEOTwitterUsername = SEOTwitterUsername;
            productListingDetailOutput.SEOKeywordsContent = SEOKeywordsContent;
            productListingDetailOutput.PageURLMask = PageURLMask;
            productListingDetailOutput.DefaultImageAltText = DefaultImageAltText;
            productListingDetailOutput.Alt1ImageAltText = Alt1ImageAltText;
            productListingDetailOutput.Alt2ImageAltText = Alt2ImageAltText;
            productListingDetailOutput.OperationResult = OperationResult;
            productListingDetailOutput.RedirectProductID = RedirectProductID;
            productListingDetailOutput.DCDPreorderAvailableDate = DCDPreorderAvailableDate;
            productListingDetailOutput.ProductRenewableFlag = ProductRenewableFlag;
            productListingDetailOutput.QuestionaireTitle = QuestionaireTitle;
            productListingDetailOutput.operationResult = operationResult;
            return productListingDetailOutput;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> ProductID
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
                    _ProductID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                    OnProductIDChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _ProductID;
        partial void OnProductIDChanging(Nullable<global::System.Int32> value);
        partial void OnProductIDChanged();
    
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
                    _ProductName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductName");
                    OnProductNameChanged();
                }
            }
        }
        private global::System.String _ProductName;
        partial void OnProductNameChanging(global::System.String value);
        partial void OnProductNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _ShortDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortDescription");
                    OnShortDescriptionChanged();
                }
            }
        }
        private global::System.String _ShortDescription;
        partial void OnShortDescriptionChanging(global::System.String value);
        partial void OnShortDescriptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _LongDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LongDescription");
                    OnLongDescriptionChanged();
                }
            }
        }
        private global::System.String _LongDescription;
        partial void OnLongDescriptionChanging(global::System.String value);
        partial void OnLongDescriptionChanged();
    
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
        public global::System.Nullable<global::System.Decimal> ListPrice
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
        private Nullable<global::System.Decimal> _ListPrice;
        partial void OnListPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnListPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> ListSalePrice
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
                    _ListSalePrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListSalePrice");
                    OnListSalePriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _ListSalePrice;
        partial void OnListSalePriceChanging(Nullable<global::System.Decimal> value);
        partial void OnListSalePriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> MemberPrice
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
        private Nullable<global::System.Decimal> _MemberPrice;
        partial void OnMemberPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnMemberPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> MemberSalePrice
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
                    _MemberSalePrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberSalePrice");
                    OnMemberSalePriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _MemberSalePrice;
        partial void OnMemberSalePriceChanging(Nullable<global::System.Decimal> value);
        partial void OnMemberSalePriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> YourPrice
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
        private Nullable<global::System.Decimal> _YourPrice;
        partial void OnYourPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnYourPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> YourSalePrice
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
                    _YourSalePrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourSalePrice");
                    OnYourSalePriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _YourSalePrice;
        partial void OnYourSalePriceChanging(Nullable<global::System.Decimal> value);
        partial void OnYourSalePriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> SalePriceEndDate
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
                    _SalePriceEndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SalePriceEndDate");
                    OnSalePriceEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _SalePriceEndDate;
        partial void OnSalePriceEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnSalePriceEndDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _CurrencySymbol = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencySymbol");
                    OnCurrencySymbolChanged();
                }
            }
        }
        private global::System.String _CurrencySymbol;
        partial void OnCurrencySymbolChanging(global::System.String value);
        partial void OnCurrencySymbolChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IsUmbrellaProduct
        {
            get
            {
                return _IsUmbrellaProduct;
            }
            set
            {
                if (_IsUmbrellaProduct != value)
                {
                    OnIsUmbrellaProductChanging(value);
                    ReportPropertyChanging("IsUmbrellaProduct");
                    _IsUmbrellaProduct = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsUmbrellaProduct");
                    OnIsUmbrellaProductChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsUmbrellaProduct;
        partial void OnIsUmbrellaProductChanging(Nullable<global::System.Boolean> value);
        partial void OnIsUmbrellaProductChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> NumberInStock
        {
            get
            {
                return _NumberInStock;
            }
            set
            {
                if (_NumberInStock != value)
                {
                    OnNumberInStockChanging(value);
                    ReportPropertyChanging("NumberInStock");
                    _NumberInStock = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NumberInStock");
                    OnNumberInStockChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _NumberInStock;
        partial void OnNumberInStockChanging(Nullable<global::System.Int32> value);
        partial void OnNumberInStockChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> Discontinued
        {
            get
            {
                return _Discontinued;
            }
            set
            {
                if (_Discontinued != value)
                {
                    OnDiscontinuedChanging(value);
                    ReportPropertyChanging("Discontinued");
                    _Discontinued = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Discontinued");
                    OnDiscontinuedChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _Discontinued;
        partial void OnDiscontinuedChanging(Nullable<global::System.Boolean> value);
        partial void OnDiscontinuedChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> MeetingFull
        {
            get
            {
                return _MeetingFull;
            }
            set
            {
                if (_MeetingFull != value)
                {
                    OnMeetingFullChanging(value);
                    ReportPropertyChanging("MeetingFull");
                    _MeetingFull = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingFull");
                    OnMeetingFullChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _MeetingFull;
        partial void OnMeetingFullChanging(Nullable<global::System.Boolean> value);
        partial void OnMeetingFullChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> BackorderAvailable
        {
            get
            {
                return _BackorderAvailable;
            }
            set
            {
                if (_BackorderAvailable != value)
                {
                    OnBackorderAvailableChanging(value);
                    ReportPropertyChanging("BackorderAvailable");
                    _BackorderAvailable = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BackorderAvailable");
                    OnBackorderAvailableChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _BackorderAvailable;
        partial void OnBackorderAvailableChanging(Nullable<global::System.Boolean> value);
        partial void OnBackorderAvailableChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> MembersOnly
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
                    _MembersOnly = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembersOnly");
                    OnMembersOnlyChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _MembersOnly;
        partial void OnMembersOnlyChanging(Nullable<global::System.Boolean> value);
        partial void OnMembersOnlyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> Rating
        {
            get
            {
                return _Rating;
            }
            set
            {
                if (_Rating != value)
                {
                    OnRatingChanging(value);
                    ReportPropertyChanging("Rating");
                    _Rating = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Rating");
                    OnRatingChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _Rating;
        partial void OnRatingChanging(Nullable<global::System.Decimal> value);
        partial void OnRatingChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> RatingCount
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
        private Nullable<global::System.Int32> _RatingCount;
        partial void OnRatingCountChanging(Nullable<global::System.Int32> value);
        partial void OnRatingCountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> BeginDate
        {
            get
            {
                return _BeginDate;
            }
            set
            {
                if (_BeginDate != value)
                {
                    OnBeginDateChanging(value);
                    ReportPropertyChanging("BeginDate");
                    _BeginDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BeginDate");
                    OnBeginDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _BeginDate;
        partial void OnBeginDateChanging(Nullable<global::System.DateTime> value);
        partial void OnBeginDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                if (_EndDate != value)
                {
                    OnEndDateChanging(value);
                    ReportPropertyChanging("EndDate");
                    _EndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                    OnEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _EndDate;
        partial void OnEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnEndDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ShippingMessage
        {
            get
            {
                return _ShippingMessage;
            }
            set
            {
                if (_ShippingMessage != value)
                {
                    OnShippingMessageChanging(value);
                    ReportPropertyChanging("ShippingMessage");
                    _ShippingMessage = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShippingMessage");
                    OnShippingMessageChanged();
                }
            }
        }
        private global::System.String _ShippingMessage;
        partial void OnShippingMessageChanging(global::System.String value);
        partial void OnShippingMessageChanged();
    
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
        public global::System.String Alternate1SmallImageFileName
        {
            get
            {
                return _Alternate1SmallImageFileName;
            }
            set
            {
                if (_Alternate1SmallImageFileName != value)
                {
                    OnAlternate1SmallImageFileNameChanging(value);
                    ReportPropertyChanging("Alternate1SmallImageFileName");
                    _Alternate1SmallImageFileName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Alternate1SmallImageFileName");
                    OnAlternate1SmallImageFileNameChanged();
                }
            }
        }
        private global::System.String _Alternate1SmallImageFileName;
        partial void OnAlternate1SmallImageFileNameChanging(global::System.String value);
        partial void OnAlternate1SmallImageFileNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Alternate1LargeImageFileName
        {
            get
            {
                return _Alternate1LargeImageFileName;
            }
            set
            {
                if (_Alternate1LargeImageFileName != value)
                {
                    OnAlternate1LargeImageFileNameChanging(value);
                    ReportPropertyChanging("Alternate1LargeImageFileName");
                    _Alternate1LargeImageFileName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Alternate1LargeImageFileName");
                    OnAlternate1LargeImageFileNameChanged();
                }
            }
        }
        private global::System.String _Alternate1LargeImageFileName;
        partial void OnAlternate1LargeImageFileNameChanging(global::System.String value);
        partial void OnAlternate1LargeImageFileNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Alternate2SmallImageFileName
        {
            get
            {
                return _Alternate2SmallImageFileName;
            }
            set
            {
                if (_Alternate2SmallImageFileName != value)
                {
                    OnAlternate2SmallImageFileNameChanging(value);
                    ReportPropertyChanging("Alternate2SmallImageFileName");
                    _Alternate2SmallImageFileName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Alternate2SmallImageFileName");
                    OnAlternate2SmallImageFileNameChanged();
                }
            }
        }
        private global::System.String _Alternate2SmallImageFileName;
        partial void OnAlternate2SmallImageFileNameChanging(global::System.String value);
        partial void OnAlternate2SmallImageFileNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Alternate2LargeImageFileName
        {
            get
            {
                return _Alternate2LargeImageFileName;
            }
            set
            {
                if (_Alternate2LargeImageFileName != value)
                {
                    OnAlternate2LargeImageFileNameChanging(value);
                    ReportPropertyChanging("Alternate2LargeImageFileName");
                    _Alternate2LargeImageFileName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Alternate2LargeImageFileName");
                    OnAlternate2LargeImageFileNameChanged();
                }
            }
        }
        private global::System.String _Alternate2LargeImageFileName;
        partial void OnAlternate2LargeImageFileNameChanging(global::System.String value);
        partial void OnAlternate2LargeImageFileNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> GroupMinListPrice
        {
            get
            {
                return _GroupMinListPrice;
            }
            set
            {
                if (_GroupMinListPrice != value)
                {
                    OnGroupMinListPriceChanging(value);
                    ReportPropertyChanging("GroupMinListPrice");
                    _GroupMinListPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupMinListPrice");
                    OnGroupMinListPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _GroupMinListPrice;
        partial void OnGroupMinListPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnGroupMinListPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> GroupMaxListPrice
        {
            get
            {
                return _GroupMaxListPrice;
            }
            set
            {
                if (_GroupMaxListPrice != value)
                {
                    OnGroupMaxListPriceChanging(value);
                    ReportPropertyChanging("GroupMaxListPrice");
                    _GroupMaxListPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupMaxListPrice");
                    OnGroupMaxListPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _GroupMaxListPrice;
        partial void OnGroupMaxListPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnGroupMaxListPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> GroupMinMemberPrice
        {
            get
            {
                return _GroupMinMemberPrice;
            }
            set
            {
                if (_GroupMinMemberPrice != value)
                {
                    OnGroupMinMemberPriceChanging(value);
                    ReportPropertyChanging("GroupMinMemberPrice");
                    _GroupMinMemberPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupMinMemberPrice");
                    OnGroupMinMemberPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _GroupMinMemberPrice;
        partial void OnGroupMinMemberPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnGroupMinMemberPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> GroupMaxMemberPrice
        {
            get
            {
                return _GroupMaxMemberPrice;
            }
            set
            {
                if (_GroupMaxMemberPrice != value)
                {
                    OnGroupMaxMemberPriceChanging(value);
                    ReportPropertyChanging("GroupMaxMemberPrice");
                    _GroupMaxMemberPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupMaxMemberPrice");
                    OnGroupMaxMemberPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _GroupMaxMemberPrice;
        partial void OnGroupMaxMemberPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnGroupMaxMemberPriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> DisplayGroupSalePrice
        {
            get
            {
                return _DisplayGroupSalePrice;
            }
            set
            {
                if (_DisplayGroupSalePrice != value)
                {
                    OnDisplayGroupSalePriceChanging(value);
                    ReportPropertyChanging("DisplayGroupSalePrice");
                    _DisplayGroupSalePrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayGroupSalePrice");
                    OnDisplayGroupSalePriceChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _DisplayGroupSalePrice;
        partial void OnDisplayGroupSalePriceChanging(Nullable<global::System.Boolean> value);
        partial void OnDisplayGroupSalePriceChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> GroupSaleEndDate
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
        public global::System.Nullable<global::System.Boolean> FlexibleGift
        {
            get
            {
                return _FlexibleGift;
            }
            set
            {
                if (_FlexibleGift != value)
                {
                    OnFlexibleGiftChanging(value);
                    ReportPropertyChanging("FlexibleGift");
                    _FlexibleGift = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FlexibleGift");
                    OnFlexibleGiftChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _FlexibleGift;
        partial void OnFlexibleGiftChanging(Nullable<global::System.Boolean> value);
        partial void OnFlexibleGiftChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> RecurringGift
        {
            get
            {
                return _RecurringGift;
            }
            set
            {
                if (_RecurringGift != value)
                {
                    OnRecurringGiftChanging(value);
                    ReportPropertyChanging("RecurringGift");
                    _RecurringGift = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RecurringGift");
                    OnRecurringGiftChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _RecurringGift;
        partial void OnRecurringGiftChanging(Nullable<global::System.Boolean> value);
        partial void OnRecurringGiftChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> MeetingCancelled
        {
            get
            {
                return _MeetingCancelled;
            }
            set
            {
                if (_MeetingCancelled != value)
                {
                    OnMeetingCancelledChanging(value);
                    ReportPropertyChanging("MeetingCancelled");
                    _MeetingCancelled = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingCancelled");
                    OnMeetingCancelledChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _MeetingCancelled;
        partial void OnMeetingCancelledChanging(Nullable<global::System.Boolean> value);
        partial void OnMeetingCancelledChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> PreorderAvailable
        {
            get
            {
                return _PreorderAvailable;
            }
            set
            {
                if (_PreorderAvailable != value)
                {
                    OnPreorderAvailableChanging(value);
                    ReportPropertyChanging("PreorderAvailable");
                    _PreorderAvailable = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PreorderAvailable");
                    OnPreorderAvailableChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _PreorderAvailable;
        partial void OnPreorderAvailableChanging(Nullable<global::System.Boolean> value);
        partial void OnPreorderAvailableChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> PreorderAvailableDate
        {
            get
            {
                return _PreorderAvailableDate;
            }
            set
            {
                if (_PreorderAvailableDate != value)
                {
                    OnPreorderAvailableDateChanging(value);
                    ReportPropertyChanging("PreorderAvailableDate");
                    _PreorderAvailableDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PreorderAvailableDate");
                    OnPreorderAvailableDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _PreorderAvailableDate;
        partial void OnPreorderAvailableDateChanging(Nullable<global::System.DateTime> value);
        partial void OnPreorderAvailableDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> MeetingWaitlistAvailable
        {
            get
            {
                return _MeetingWaitlistAvailable;
            }
            set
            {
                if (_MeetingWaitlistAvailable != value)
                {
                    OnMeetingWaitlistAvailableChanging(value);
                    ReportPropertyChanging("MeetingWaitlistAvailable");
                    _MeetingWaitlistAvailable = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingWaitlistAvailable");
                    OnMeetingWaitlistAvailableChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _MeetingWaitlistAvailable;
        partial void OnMeetingWaitlistAvailableChanging(Nullable<global::System.Boolean> value);
        partial void OnMeetingWaitlistAvailableChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> MeetingLimitedSeatsAvailable
        {
            get
            {
                return _MeetingLimitedSeatsAvailable;
            }
            set
            {
                if (_MeetingLimitedSeatsAvailable != value)
                {
                    OnMeetingLimitedSeatsAvailableChanging(value);
                    ReportPropertyChanging("MeetingLimitedSeatsAvailable");
                    _MeetingLimitedSeatsAvailable = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingLimitedSeatsAvailable");
                    OnMeetingLimitedSeatsAvailableChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _MeetingLimitedSeatsAvailable;
        partial void OnMeetingLimitedSeatsAvailableChanging(Nullable<global::System.Boolean> value);
        partial void OnMeetingLimitedSeatsAvailableChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> MeetingAvailableSeatsCount
        {
            get
            {
                return _MeetingAvailableSeatsCount;
            }
            set
            {
                if (_MeetingAvailableSeatsCount != value)
                {
                    OnMeetingAvailableSeatsCountChanging(value);
                    ReportPropertyChanging("MeetingAvailableSeatsCount");
                    _MeetingAvailableSeatsCount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingAvailableSeatsCount");
                    OnMeetingAvailableSeatsCountChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _MeetingAvailableSeatsCount;
        partial void OnMeetingAvailableSeatsCountChanging(Nullable<global::System.Int32> value);
        partial void OnMeetingAvailableSeatsCountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> LimitedQuantityAvailable
        {
            get
            {
                return _LimitedQuantityAvailable;
            }
            set
            {
                if (_LimitedQuantityAvailable != value)
                {
                    OnLimitedQuantityAvailableChanging(value);
                    ReportPropertyChanging("LimitedQuantityAvailable");
                    _LimitedQuantityAvailable = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LimitedQuantityAvailable");
                    OnLimitedQuantityAvailableChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _LimitedQuantityAvailable;
        partial void OnLimitedQuantityAvailableChanging(Nullable<global::System.Boolean> value);
        partial void OnLimitedQuantityAvailableChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> SubscriptionPrintEditionFlag
        {
            get
            {
                return _SubscriptionPrintEditionFlag;
            }
            set
            {
                if (_SubscriptionPrintEditionFlag != value)
                {
                    OnSubscriptionPrintEditionFlagChanging(value);
                    ReportPropertyChanging("SubscriptionPrintEditionFlag");
                    _SubscriptionPrintEditionFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubscriptionPrintEditionFlag");
                    OnSubscriptionPrintEditionFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _SubscriptionPrintEditionFlag;
        partial void OnSubscriptionPrintEditionFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnSubscriptionPrintEditionFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> SubscriptionDigitalEditionFlag
        {
            get
            {
                return _SubscriptionDigitalEditionFlag;
            }
            set
            {
                if (_SubscriptionDigitalEditionFlag != value)
                {
                    OnSubscriptionDigitalEditionFlagChanging(value);
                    ReportPropertyChanging("SubscriptionDigitalEditionFlag");
                    _SubscriptionDigitalEditionFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubscriptionDigitalEditionFlag");
                    OnSubscriptionDigitalEditionFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _SubscriptionDigitalEditionFlag;
        partial void OnSubscriptionDigitalEditionFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnSubscriptionDigitalEditionFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SubscriptionFrequency
        {
            get
            {
                return _SubscriptionFrequency;
            }
            set
            {
                if (_SubscriptionFrequency != value)
                {
                    OnSubscriptionFrequencyChanging(value);
                    ReportPropertyChanging("SubscriptionFrequency");
                    _SubscriptionFrequency = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubscriptionFrequency");
                    OnSubscriptionFrequencyChanged();
                }
            }
        }
        private global::System.String _SubscriptionFrequency;
        partial void OnSubscriptionFrequencyChanging(global::System.String value);
        partial void OnSubscriptionFrequencyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InventoryIsbn
        {
            get
            {
                return _InventoryIsbn;
            }
            set
            {
                if (_InventoryIsbn != value)
                {
                    OnInventoryIsbnChanging(value);
                    ReportPropertyChanging("InventoryIsbn");
                    _InventoryIsbn = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("InventoryIsbn");
                    OnInventoryIsbnChanged();
                }
            }
        }
        private global::System.String _InventoryIsbn;
        partial void OnInventoryIsbnChanging(global::System.String value);
        partial void OnInventoryIsbnChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String DigitalContentDeliveryIsbn
        {
            get
            {
                return _DigitalContentDeliveryIsbn;
            }
            set
            {
                if (_DigitalContentDeliveryIsbn != value)
                {
                    OnDigitalContentDeliveryIsbnChanging(value);
                    ReportPropertyChanging("DigitalContentDeliveryIsbn");
                    _DigitalContentDeliveryIsbn = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DigitalContentDeliveryIsbn");
                    OnDigitalContentDeliveryIsbnChanged();
                }
            }
        }
        private global::System.String _DigitalContentDeliveryIsbn;
        partial void OnDigitalContentDeliveryIsbnChanging(global::System.String value);
        partial void OnDigitalContentDeliveryIsbnChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ProductClassCode
        {
            get
            {
                return _ProductClassCode;
            }
            set
            {
                if (_ProductClassCode != value)
                {
                    OnProductClassCodeChanging(value);
                    ReportPropertyChanging("ProductClassCode");
                    _ProductClassCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductClassCode");
                    OnProductClassCodeChanged();
                }
            }
        }
        private global::System.String _ProductClassCode;
        partial void OnProductClassCodeChanging(global::System.String value);
        partial void OnProductClassCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> NextInventoryAvailableDate
        {
            get
            {
                return _NextInventoryAvailableDate;
            }
            set
            {
                if (_NextInventoryAvailableDate != value)
                {
                    OnNextInventoryAvailableDateChanging(value);
                    ReportPropertyChanging("NextInventoryAvailableDate");
                    _NextInventoryAvailableDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NextInventoryAvailableDate");
                    OnNextInventoryAvailableDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _NextInventoryAvailableDate;
        partial void OnNextInventoryAvailableDateChanging(Nullable<global::System.DateTime> value);
        partial void OnNextInventoryAvailableDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> PackageDiscountPercentage
        {
            get
            {
                return _PackageDiscountPercentage;
            }
            set
            {
                if (_PackageDiscountPercentage != value)
                {
                    OnPackageDiscountPercentageChanging(value);
                    ReportPropertyChanging("PackageDiscountPercentage");
                    _PackageDiscountPercentage = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PackageDiscountPercentage");
                    OnPackageDiscountPercentageChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _PackageDiscountPercentage;
        partial void OnPackageDiscountPercentageChanging(Nullable<global::System.Decimal> value);
        partial void OnPackageDiscountPercentageChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ShoppingCartTag
        {
            get
            {
                return _ShoppingCartTag;
            }
            set
            {
                if (_ShoppingCartTag != value)
                {
                    OnShoppingCartTagChanging(value);
                    ReportPropertyChanging("ShoppingCartTag");
                    _ShoppingCartTag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShoppingCartTag");
                    OnShoppingCartTagChanged();
                }
            }
        }
        private global::System.String _ShoppingCartTag;
        partial void OnShoppingCartTagChanging(global::System.String value);
        partial void OnShoppingCartTagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AllowGroupPurchase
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
                    _AllowGroupPurchase = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowGroupPurchase");
                    OnAllowGroupPurchaseChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _AllowGroupPurchase;
        partial void OnAllowGroupPurchaseChanging(Nullable<global::System.Boolean> value);
        partial void OnAllowGroupPurchaseChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CECredit
        {
            get
            {
                return _CECredit;
            }
            set
            {
                if (_CECredit != value)
                {
                    OnCECreditChanging(value);
                    ReportPropertyChanging("CECredit");
                    _CECredit = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CECredit");
                    OnCECreditChanged();
                }
            }
        }
        private global::System.String _CECredit;
        partial void OnCECreditChanging(global::System.String value);
        partial void OnCECreditChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OriginalShortDescription
        {
            get
            {
                return _OriginalShortDescription;
            }
            set
            {
                if (_OriginalShortDescription != value)
                {
                    OnOriginalShortDescriptionChanging(value);
                    ReportPropertyChanging("OriginalShortDescription");
                    _OriginalShortDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OriginalShortDescription");
                    OnOriginalShortDescriptionChanged();
                }
            }
        }
        private global::System.String _OriginalShortDescription;
        partial void OnOriginalShortDescriptionChanging(global::System.String value);
        partial void OnOriginalShortDescriptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OriginalLongDescription
        {
            get
            {
                return _OriginalLongDescription;
            }
            set
            {
                if (_OriginalLongDescription != value)
                {
                    OnOriginalLongDescriptionChanging(value);
                    ReportPropertyChanging("OriginalLongDescription");
                    _OriginalLongDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OriginalLongDescription");
                    OnOriginalLongDescriptionChanged();
                }
            }
        }
        private global::System.String _OriginalLongDescription;
        partial void OnOriginalLongDescriptionChanging(global::System.String value);
        partial void OnOriginalLongDescriptionChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> EligibleForFreeShipping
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
        private Nullable<global::System.Boolean> _EligibleForFreeShipping;
        partial void OnEligibleForFreeShippingChanging(Nullable<global::System.Boolean> value);
        partial void OnEligibleForFreeShippingChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ProductTypeCode
        {
            get
            {
                return _ProductTypeCode;
            }
            set
            {
                if (_ProductTypeCode != value)
                {
                    OnProductTypeCodeChanging(value);
                    ReportPropertyChanging("ProductTypeCode");
                    _ProductTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductTypeCode");
                    OnProductTypeCodeChanged();
                }
            }
        }
        private global::System.String _ProductTypeCode;
        partial void OnProductTypeCodeChanging(global::System.String value);
        partial void OnProductTypeCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _FacilityAddress = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FacilityAddress");
                    OnFacilityAddressChanged();
                }
            }
        }
        private global::System.String _FacilityAddress;
        partial void OnFacilityAddressChanging(global::System.String value);
        partial void OnFacilityAddressChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _Location = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Location");
                    OnLocationChanged();
                }
            }
        }
        private global::System.String _Location;
        partial void OnLocationChanging(global::System.String value);
        partial void OnLocationChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AddToCartFlag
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
        private Nullable<global::System.Boolean> _AddToCartFlag;
        partial void OnAddToCartFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnAddToCartFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _Keywords = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Keywords");
                    OnKeywordsChanged();
                }
            }
        }
        private global::System.String _Keywords;
        partial void OnKeywordsChanging(global::System.String value);
        partial void OnKeywordsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _SEOTitleContent = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SEOTitleContent");
                    OnSEOTitleContentChanged();
                }
            }
        }
        private global::System.String _SEOTitleContent;
        partial void OnSEOTitleContentChanging(global::System.String value);
        partial void OnSEOTitleContentChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _SEODescriptionContent = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SEODescriptionContent");
                    OnSEODescriptionContentChanged();
                }
            }
        }
        private global::System.String _SEODescriptionContent;
        partial void OnSEODescriptionContentChanging(global::System.String value);
        partial void OnSEODescriptionContentChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _SEOTwitterUsername = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SEOTwitterUsername");
                    OnSEOTwitterUsernameChanged();
                }
            }
        }
        private global::System.String _SEOTwitterUsername;
        partial void OnSEOTwitterUsernameChanging(global::System.String value);
        partial void OnSEOTwitterUsernameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _SEOKeywordsContent = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SEOKeywordsContent");
                    OnSEOKeywordsContentChanged();
                }
            }
        }
        private global::System.String _SEOKeywordsContent;
        partial void OnSEOKeywordsContentChanging(global::System.String value);
        partial void OnSEOKeywordsContentChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _PageURLMask = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PageURLMask");
                    OnPageURLMaskChanged();
                }
            }
        }
        private global::System.String _PageURLMask;
        partial void OnPageURLMaskChanging(global::System.String value);
        partial void OnPageURLMaskChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String DefaultImageAltText
        {
            get
            {
                return _DefaultImageAltText;
            }
            set
            {
                if (_DefaultImageAltText != value)
                {
                    OnDefaultImageAltTextChanging(value);
                    ReportPropertyChanging("DefaultImageAltText");
                    _DefaultImageAltText = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DefaultImageAltText");
                    OnDefaultImageAltTextChanged();
                }
            }
        }
        private global::System.String _DefaultImageAltText;
        partial void OnDefaultImageAltTextChanging(global::System.String value);
        partial void OnDefaultImageAltTextChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Alt1ImageAltText
        {
            get
            {
                return _Alt1ImageAltText;
            }
            set
            {
                if (_Alt1ImageAltText != value)
                {
                    OnAlt1ImageAltTextChanging(value);
                    ReportPropertyChanging("Alt1ImageAltText");
                    _Alt1ImageAltText = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Alt1ImageAltText");
                    OnAlt1ImageAltTextChanged();
                }
            }
        }
        private global::System.String _Alt1ImageAltText;
        partial void OnAlt1ImageAltTextChanging(global::System.String value);
        partial void OnAlt1ImageAltTextChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Alt2ImageAltText
        {
            get
            {
                return _Alt2ImageAltText;
            }
            set
            {
                if (_Alt2ImageAltText != value)
                {
                    OnAlt2ImageAltTextChanging(value);
                    ReportPropertyChanging("Alt2ImageAltText");
                    _Alt2ImageAltText = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Alt2ImageAltText");
                    OnAlt2ImageAltTextChanged();
                }
            }
        }
        private global::System.String _Alt2ImageAltText;
        partial void OnAlt2ImageAltTextChanging(global::System.String value);
        partial void OnAlt2ImageAltTextChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> OperationResult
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
                    _OperationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OperationResult");
                    OnOperationResultChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _OperationResult;
        partial void OnOperationResultChanging(Nullable<global::System.Int32> value);
        partial void OnOperationResultChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> RedirectProductID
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
                    _RedirectProductID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RedirectProductID");
                    OnRedirectProductIDChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _RedirectProductID;
        partial void OnRedirectProductIDChanging(Nullable<global::System.Int32> value);
        partial void OnRedirectProductIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> DCDPreorderAvailableDate
        {
            get
            {
                return _DCDPreorderAvailableDate;
            }
            set
            {
                if (_DCDPreorderAvailableDate != value)
                {
                    OnDCDPreorderAvailableDateChanging(value);
                    ReportPropertyChanging("DCDPreorderAvailableDate");
                    _DCDPreorderAvailableDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DCDPreorderAvailableDate");
                    OnDCDPreorderAvailableDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _DCDPreorderAvailableDate;
        partial void OnDCDPreorderAvailableDateChanging(Nullable<global::System.DateTime> value);
        partial void OnDCDPreorderAvailableDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> ProductRenewableFlag
        {
            get
            {
                return _ProductRenewableFlag;
            }
            set
            {
                if (_ProductRenewableFlag != value)
                {
                    OnProductRenewableFlagChanging(value);
                    ReportPropertyChanging("ProductRenewableFlag");
                    _ProductRenewableFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductRenewableFlag");
                    OnProductRenewableFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _ProductRenewableFlag;
        partial void OnProductRenewableFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnProductRenewableFlagChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    _QuestionaireTitle = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QuestionaireTitle");
                    OnQuestionaireTitleChanged();
                }
            }
        }
        private global::System.String _QuestionaireTitle;
        partial void OnQuestionaireTitleChanging(global::System.String value);
        partial void OnQuestionaireTitleChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    Onoperation_resultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    Onoperation_resultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        partial void Onoperation_resultChanging(Nullable<global::System.Boolean> value);
        partial void Onoperation_resultChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductListingDetailOutputOptionsToProductOptionItem", "ProductOptionItem")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlArray("Options")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="ProductOptionItem", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductOptionItem))]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductOptionItem> Options
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductOptionItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputOptionsToProductOptionItem", "ProductOptionItem");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductOptionItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputOptionsToProductOptionItem", "ProductOptionItem", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductListingDetailOutputOptionsMappingToProductOptionSetup", "ProductOptionSetup")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlArray("OptionsMapping")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="ProductOptionSetup", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductOptionSetup))]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductOptionSetup> OptionsMapping
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductOptionSetup>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputOptionsMappingToProductOptionSetup", "ProductOptionSetup");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductOptionSetup>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputOptionsMappingToProductOptionSetup", "ProductOptionSetup", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductListingDetailOutputListPriceOptionsToPriceItem", "PriceItem")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlArray("ListPriceOptions")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="PriceItem", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem))]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem> ListPriceOptions
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputListPriceOptionsToPriceItem", "PriceItem");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputListPriceOptionsToPriceItem", "PriceItem", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductListingDetailOutputMemberPriceOptionsToPriceItem", "PriceItem")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlArray("MemberPriceOptions")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="PriceItem", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem))]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem> MemberPriceOptions
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputMemberPriceOptionsToPriceItem", "PriceItem");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputMemberPriceOptionsToPriceItem", "PriceItem", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductListingDetailOutputYourPriceOptionsToPriceItem", "PriceItem")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlArray("YourPriceOptions")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="PriceItem", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem))]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem> YourPriceOptions
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputYourPriceOptionsToPriceItem", "PriceItem");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.PriceItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputYourPriceOptionsToPriceItem", "PriceItem", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductListingDetailOutputQuantityDiscountsToProductQuantityDiscount", "ProductQuantityDiscount")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlArray("QuantityDiscounts")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="ProductQuantityDiscount", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductQuantityDiscount))]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductQuantityDiscount> QuantityDiscounts
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductQuantityDiscount>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputQuantityDiscountsToProductQuantityDiscount", "ProductQuantityDiscount");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductQuantityDiscount>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputQuantityDiscountsToProductQuantityDiscount", "ProductQuantityDiscount", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductListingDetailOutputECDDownloadFilesToProductECDDownloadFile", "ProductECDDownloadFile")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlArray("ECDDownloadFiles")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="ProductECDDownloadFile", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductECDDownloadFile))]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductECDDownloadFile> ECDDownloadFiles
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductECDDownloadFile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputECDDownloadFilesToProductECDDownloadFile", "ProductECDDownloadFile");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductECDDownloadFile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputECDDownloadFilesToProductECDDownloadFile", "ProductECDDownloadFile", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductListingDetailOutputComponentsToProductComponent", "ProductComponent")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlArray("Components")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="ProductComponent", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductComponent))]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductComponent> Components
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductComponent>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputComponentsToProductComponent", "ProductComponent");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductComponent>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputComponentsToProductComponent", "ProductComponent", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductListingDetailOutputProductIconsToProductIcon", "ProductIcon")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlArray("ProductIcons")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="ProductIcon", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductIcon))]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductIcon> ProductIcons
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductIcon>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputProductIconsToProductIcon", "ProductIcon");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductIcon>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputProductIconsToProductIcon", "ProductIcon", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductListingDetailOutputLinkedCustomersToProductRelatedCustomer", "ProductRelatedCustomer")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlArray("LinkedCustomers")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="ProductRelatedCustomer", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedCustomer))]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedCustomer> LinkedCustomers
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedCustomer>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputLinkedCustomersToProductRelatedCustomer", "ProductRelatedCustomer");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductRelatedCustomer>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputLinkedCustomersToProductRelatedCustomer", "ProductRelatedCustomer", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductListingDetailOutputCECreditsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputCeCreditItem")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlArray("CECredits")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="GetMeetingCalendarOutputCeCreditItem", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarOutputCeCreditItem))]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarOutputCeCreditItem> CECredits
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarOutputCeCreditItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputCECreditsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputCeCreditItem");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingCalendarOutputCeCreditItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputCECreditsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputCeCreditItem", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "ProductListingDetailOutputProductSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "ProductSEOAdditionalMetadataItem")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlArray("ProductSEOAdditionalMetadata")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="ProductSEOAdditionalMetadataItem", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductSEOAdditionalMetadataItem))]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductSEOAdditionalMetadataItem> ProductSEOAdditionalMetadata
        {
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductSEOAdditionalMetadataItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputProductSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "ProductSEOAdditionalMetadataItem");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductSEOAdditionalMetadataItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.ProductListingDetailOutputProductSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "ProductSEOAdditionalMetadataItem", value);
                }
            }
        }

        #endregion
    }

    #endregion

}

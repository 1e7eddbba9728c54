/*
 * Defines an Entity Framework entity that carries one product's listing details: many nullable
 * scalar values plus collections of related entities. Data enters in two ways. The static factory
 * pushes each argument through the property setters, or a materializer or serializer sets the same
 * properties one by one. Each scalar setter does nothing when the value is unchanged. Otherwise it
 * calls a partial Changing hook, reports the change to the inherited change tracking, stores the
 * value, reports completion and calls a partial Changed hook, in that order. The collection
 * properties have no fields and go through the relationship manager by association and role name.
 */
using System;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ProductListingDetailOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class ProductListingDetailOutput : BusinessEntity
    {
        /// <summary>
        /// Builds a detached instance in one call, taking a value for every scalar property in the
        /// same order the properties are declared below. The value-type parameters are non-nullable
        /// although the matching properties are Nullable, so an instance made here never has a null
        /// number, flag or date; only its strings can stay null. OperationResult (Int32) and
        /// operationResult (Boolean) are both parameters; C# keeps them apart by case, and each
        /// goes to the property with the same spelling. No collection is a parameter, so every
        /// collection starts empty.
        /// </summary>
        public static ProductListingDetailOutput CreateProductListingDetailOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 ProductID, global::System.String ProductCode, global::System.String ParentProduct, global::System.String ProductName, global::System.String ShortDescription, global::System.String LongDescription, global::System.String Subsystem, global::System.Decimal ListPrice, global::System.Decimal ListSalePrice, global::System.Decimal MemberPrice, global::System.Decimal MemberSalePrice, global::System.Decimal YourPrice, global::System.Decimal YourSalePrice, global::System.DateTime SalePriceEndDate, global::System.String CurrencySymbol, global::System.Boolean IsUmbrellaProduct, global::System.Int32 NumberInStock, global::System.Boolean Discontinued, global::System.Boolean MeetingFull, global::System.Boolean BackorderAvailable, global::System.Boolean MembersOnly, global::System.Decimal Rating, global::System.Int32 RatingCount, global::System.DateTime BeginDate, global::System.DateTime EndDate, global::System.String ShippingMessage, global::System.String SmallImageFileName, global::System.String LargeImageFileName, global::System.String Alternate1SmallImageFileName, global::System.String Alternate1LargeImageFileName, global::System.String Alternate2SmallImageFileName, global::System.String Alternate2LargeImageFileName, global::System.Decimal GroupMinListPrice, global::System.Decimal GroupMaxListPrice, global::System.Decimal GroupMinMemberPrice, global::System.Decimal GroupMaxMemberPrice, global::System.Boolean DisplayGroupSalePrice, global::System.DateTime GroupSaleEndDate, global::System.Boolean FlexibleGift, global::System.Boolean RecurringGift, global::System.Boolean MeetingCancelled, global::System.Boolean PreorderAvailable, global::System.DateTime PreorderAvailableDate, global::System.Boolean MeetingWaitlistAvailable, global::System.Boolean MeetingLimitedSeatsAvailable, global::System.Int32 MeetingAvailableSeatsCount, global::System.Boolean LimitedQuantityAvailable, global::System.Boolean SubscriptionPrintEditionFlag, global::System.Boolean SubscriptionDigitalEditionFlag, global::System.String SubscriptionFrequency, global::System.String InventoryIsbn, global::System.String DigitalContentDeliveryIsbn, global::System.String ProductClassCode, global::System.DateTime NextInventoryAvailableDate, global::System.Decimal PackageDiscountPercentage, global::System.String ShoppingCartTag, global::System.Boolean AllowGroupPurchase, global::System.String CECredit, global::System.String OriginalShortDescription, global::System.String OriginalLongDescription, global::System.Boolean EligibleForFreeShipping, global::System.String ProductTypeCode, global::System.String FacilityAddress, global::System.String Location, global::System.Boolean AddToCartFlag, global::System.String Keywords, global::System.String SEOTitleContent, global::System.String SEODescriptionContent, global::System.String SEOTwitterUsername, global::System.String SEOKeywordsContent, global::System.String PageURLMask, global::System.String DefaultImageAltText, global::System.String Alt1ImageAltText, global::System.String Alt2ImageAltText, global::System.Int32 OperationResult, global::System.Int32 RedirectProductID, global::System.DateTime DCDPreorderAvailableDate, global::System.Boolean ProductRenewableFlag, global::System.String QuestionaireTitle, global::System.Boolean operationResult)
        {
            // The parameterless constructor leaves every backing field null, so each assignment
            // below is compared against null by that property's guard before anything is stored.
            var productListingDetailOutput = new ProductListingDetailOutput();
            // InternalKey's setter refuses null through SetValidValue, but the guard runs first.
            // With a null argument, null != null is false, so the setter body is skipped and the
            // key stays null without any exception. Any non-null argument, even an empty string,
            // passes the guard and is stored.
            productListingDetailOutput.InternalKey = InternalKey;
            // For the nullable string properties a null argument also leaves the field null and
            // raises no notification. An empty string is not equal to null, so "" passes the guard
            // and is stored as an empty string rather than as absent.
            productListingDetailOutput.NavigationKey = NavigationKey;
            // The Int32 argument is lifted to int? for the guard's comparison. null != 0 is true,
            // so even ProductID = 0 is stored and reported as a change, and the property then
            // reads back 0, not null.
            productListingDetailOutput.ProductID = ProductID;
            productListingDetailOutput.ProductCode = ProductCode;
            productListingDetailOutput.ParentProduct = ParentProduct;
            productListingDetailOutput.ProductName = ProductName;
            productListingDetailOutput.ShortDescription = ShortDescription;
            productListingDetailOutput.LongDescription = LongDescription;
            productListingDetailOutput.Subsystem = Subsystem;
            // Prices are stored exactly as given. Nothing here checks that a sale price is below
            // its regular price, that the value is non-negative, or that list, member and "your"
            // prices relate in any particular way.
            productListingDetailOutput.ListPrice = ListPrice;
            productListingDetailOutput.ListSalePrice = ListSalePrice;
            productListingDetailOutput.MemberPrice = MemberPrice;
            productListingDetailOutput.MemberSalePrice = MemberSalePrice;
            productListingDetailOutput.YourPrice = YourPrice;
            productListingDetailOutput.YourSalePrice = YourSalePrice;
            // A DateTime argument cannot be null, so a caller with no date must still pass a
            // value. default(DateTime) is stored as DateTime.MinValue, and afterwards reads as a
            // real date through the Nullable property, not as a missing one.
            productListingDetailOutput.SalePriceEndDate = SalePriceEndDate;
            productListingDetailOutput.CurrencySymbol = CurrencySymbol;
            productListingDetailOutput.IsUmbrellaProduct = IsUmbrellaProduct;
            // NumberInStock accepts any Int32, including negative numbers; neither this method nor
            // the setter applies a range check.
            productListingDetailOutput.NumberInStock = NumberInStock;
            productListingDetailOutput.Discontinued = Discontinued;
            productListingDetailOutput.MeetingFull = MeetingFull;
            productListingDetailOutput.BackorderAvailable = BackorderAvailable;
            productListingDetailOutput.MembersOnly = MembersOnly;
            // Rating and RatingCount are stored independently. Nothing derives one from the other,
            // so a non-zero Rating with RatingCount 0 is accepted as is.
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
            // The four group price bounds are plain inputs. This method does not compute them from
            // ListPriceOptions or MemberPriceOptions, which are still empty when it returns, and
            // it does not check that a minimum is at most its maximum.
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
            // PackageDiscountPercentage is stored as passed; no arithmetic in this class uses it,
            // so its scale is decided entirely by the code that reads it.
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
            // Assigns the Int32 OperationResult. It is a different property from the Boolean
            // operationResult assigned last. Swapping the two arguments at a call site fails to
            // compile because Int32 and Boolean do not convert into each other, not because of the
            // names.
            productListingDetailOutput.OperationResult = OperationResult;
            productListingDetailOutput.RedirectProductID = RedirectProductID;
            productListingDetailOutput.DCDPreorderAvailableDate = DCDPreorderAvailableDate;
            productListingDetailOutput.ProductRenewableFlag = ProductRenewableFlag;
            productListingDetailOutput.QuestionaireTitle = QuestionaireTitle;
            // Assigns the Boolean operationResult. Code that reads a result from this object must
            // choose the spelling whose type it expects, because both members exist side by side.
            productListingDetailOutput.operationResult = operationResult;
            // The new entity is not attached to any ObjectContext. It is tracked only after a
            // caller adds or attaches it. Until then the change reports made by the setters above
            // reach only any property-change subscribers the instance already has.
            return productListingDetailOutput;
        }
        /// <summary>
        /// EntityKeyProperty=true makes InternalKey the property that identifies this entity in the
        /// model. IsNullable=false matches the false passed to SetValidValue in the setter, so the
        /// model and the runtime check agree that the key must not be null. DataMemberAttribute
        /// includes the key in DataContractSerializer output.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            // Returns the stored key with no conversion or loading. On a fresh instance it is null
            // even though the model declares the key non-nullable, because the runtime check only
            // acts when a value is assigned.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares contents ordinally and case-sensitively. Assigning "A1" over
                // "A1" does nothing, while "a1" over "A1" counts as a change. This guard is what
                // stops repeated identical assignments from raising notifications or marking a
                // tracked entity modified.
                if (_InternalKey != value)
                {
                    // The Changing hook runs before anything is reported or stored, so an
                    // implementation in another part of this partial class sees the incoming value
                    // while the field still holds the old one. If no part supplies a body, the
                    // language drops the call together with its argument evaluation.
                    OninternalKeyChanging(value);
                    // ReportPropertyChanging has to come before the field is written. It lets
                    // change tracking capture the current value as the original before it
                    // disappears. Moving it after the assignment would hand the tracker the new
                    // value in place of the old one.
                    ReportPropertyChanging("InternalKey");
                    // With isNullable false, SetValidValue throws a ConstraintException for null.
                    // Setting InternalKey to null on an instance whose key is already set
                    // therefore fails after the Changing hook and ReportPropertyChanging have run
                    // but before the field is written, so the old key remains.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // ReportPropertyChanged closes the pair opened by ReportPropertyChanging, with
                    // the same property-name string. That string must match the property's name
                    // exactly, including case, for change tracking and PropertyChanged listeners
                    // to resolve the property.
                    ReportPropertyChanged("InternalKey");
                    // The Changed hook runs last, when the getter already returns the new value
                    // and change tracking has already been told about it.
                    OninternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// The getter reads this backing field directly. Writing the field directly elsewhere would
        /// bypass the guard, the hooks and change reporting, so assignments should go through the
        /// setter. Because the class is [Serializable], binary serialization writes fields like
        /// this one, so their names are part of that format.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Declaration-only partial hook. An implementation receives the proposed value, which
        /// SetValidValue may still refuse after the hook returns.
        /// </summary>
        partial void OninternalKeyChanging(global::System.String value);
        /// <summary>
        /// The Changed hook takes no argument; an implementation reads the property to get the
        /// value that was just stored.
        /// </summary>
        partial void OninternalKeyChanged();
    
        /// <summary>
        /// IsNullable=true here agrees with the true passed to SetValidValue below, so null is
        /// legal both in the model and at runtime. DataContractSerializer fills DataMember
        /// properties through their setters, so deserialization runs this same guard, hook and
        /// report sequence.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // With isNullable true, SetValidValue accepts null as well as any string and
                    // returns the value to store. Unlike the key, this property can be cleared
                    // back to null, and that raises the usual pair of notifications.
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
        /// ProductID is Nullable&lt;Int32&gt; even though the factory takes a plain Int32.
        /// Materialized or deserialized instances can therefore hold null here, while factory-made
        /// ones cannot.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                // The lifted != on int? treats two nulls as equal and null versus any number as
                // different. With the field at 42, assigning 42 skips everything, and assigning
                // null runs the full notify-and-store sequence and leaves the property null.
                if (_ProductID != value)
                {
                    OnProductIDChanging(value);
                    ReportPropertyChanging("ProductID");
                    // The overload of SetValidValue for nullable value types takes no nullability
                    // flag and returns the value to store, so nullable numbers, flags and dates
                    // are never refused by this call.
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                    OnProductIDChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _ProductID;
        partial void OnProductIDChanging(Nullable<global::System.Int32> value);
        partial void OnProductIDChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        /// ParentProduct is held as a string, not as a reference to another entity. Nothing in this
        /// class looks up or loads the product it names.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        /// ShortDescription and OriginalShortDescription are separate fields with separate setters.
        /// Writing one leaves the other unchanged, and the same holds for LongDescription and
        /// OriginalLongDescription.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        /// ListPrice accepts any decimal or null. Only the guard below compares the new value with
        /// the stored one; nothing compares it with other price properties.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Decimal> ListPrice
        {
            get
            {
                return _ListPrice;
            }
            set
            {
                // Decimal equality ignores scale. With the field at 10.0m, assigning 10.00m
                // compares equal, so no notification is raised and the stored value keeps its
                // single decimal place; a formatter printing it will show 10.0, not 10.00.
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
        /// Sale and regular values live in separate properties. Clearing ListSalePrice to null has
        /// no effect on ListPrice or on SalePriceEndDate.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        /// YourPrice and YourSalePrice are stored values like the others. This entity does not pick
        /// between list and member prices to produce them; whatever sets them decides their
        /// content.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        /// SalePriceEndDate is an independent nullable date. No property here is cleared or changed
        /// when the date passes, because the class never reads the clock.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> SalePriceEndDate
        {
            get
            {
                return _SalePriceEndDate;
            }
            set
            {
                // DateTime equality compares ticks only and ignores Kind. Replacing a Local value
                // with a Utc value that has the same ticks counts as no change, so the stored
                // value keeps Kind Local and no notification is raised.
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
        /// CurrencySymbol is independent text. No price property reads it, so any formatting that
        /// combines the two happens in calling code.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        /// Nullable Boolean flags have three states. Going from null to false is a change and
        /// raises notifications. Code testing such a flag must decide how to read null;
        /// GetValueOrDefault() turns it into false.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> IsUmbrellaProduct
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
                    _IsUmbrellaProduct = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsUmbrellaProduct");
                    OnIsUmbrellaProductChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsUmbrellaProduct;
        partial void OnIsUmbrellaProductChanging(Nullable<global::System.Boolean> value);
        partial void OnIsUmbrellaProductChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> NumberInStock
        {
            get
            {
                return _NumberInStock;
            }
            set
            {
                // Int32 comparison is exact. A stock value going from 5 to 5 raises nothing, while
                // 5 to 4 raises one changing and changed pair around the store.
                if (_NumberInStock != value)
                {
                    OnNumberInStockChanging(value);
                    ReportPropertyChanging("NumberInStock");
                    _NumberInStock = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NumberInStock");
                    OnNumberInStockChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _NumberInStock;
        partial void OnNumberInStockChanging(Nullable<global::System.Int32> value);
        partial void OnNumberInStockChanged();
    
        /// <summary>
        /// Discontinued, MeetingFull, BackorderAvailable and MembersOnly are each stored on their
        /// own. Nothing here keeps them consistent with NumberInStock or with each other, so any
        /// combination, such as Discontinued and BackorderAvailable both true, is accepted.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> Discontinued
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
                    _Discontinued = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Discontinued");
                    OnDiscontinuedChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _Discontinued;
        partial void OnDiscontinuedChanging(Nullable<global::System.Boolean> value);
        partial void OnDiscontinuedChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> MeetingFull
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
                    _MeetingFull = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingFull");
                    OnMeetingFullChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _MeetingFull;
        partial void OnMeetingFullChanging(Nullable<global::System.Boolean> value);
        partial void OnMeetingFullChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> BackorderAvailable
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
                    _BackorderAvailable = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BackorderAvailable");
                    OnBackorderAvailableChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _BackorderAvailable;
        partial void OnBackorderAvailableChanging(Nullable<global::System.Boolean> value);
        partial void OnBackorderAvailableChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
    
        /// <summary>
        /// Rating takes any decimal, including negative values or values with many decimal places;
        /// no rounding or range check is applied.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Decimal> Rating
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
                    _Rating = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Rating");
                    OnRatingChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _Rating;
        partial void OnRatingChanging(Nullable<global::System.Decimal> value);
        partial void OnRatingChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        /// BeginDate and EndDate are not compared with each other. An EndDate earlier than
        /// BeginDate is stored without error, and either can be null while the other is set.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> BeginDate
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
                    _BeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BeginDate");
                    OnBeginDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _BeginDate;
        partial void OnBeginDateChanging(Nullable<global::System.DateTime> value);
        partial void OnBeginDateChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnEndDateChanging(value);
                    ReportPropertyChanging("EndDate");
                    _EndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                    OnEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _EndDate;
        partial void OnEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnEndDateChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _ShippingMessage = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShippingMessage");
                    OnShippingMessageChanged();
                }
            }
        }
        private global::System.String _ShippingMessage;
        partial void OnShippingMessageChanging(global::System.String value);
        partial void OnShippingMessageChanged();
    
        /// <summary>
        /// Image file names are plain strings. This entity does no path joining, existence check or
        /// extension handling; callers receive exactly what was stored.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        /// Each alternate image has its own small and large file name. Its alt text lives in a
        /// separate property further down (Alt1ImageAltText, Alt2ImageAltText), and the pairing
        /// exists only through the names, not through code.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _Alternate1SmallImageFileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Alternate1SmallImageFileName");
                    OnAlternate1SmallImageFileNameChanged();
                }
            }
        }
        private global::System.String _Alternate1SmallImageFileName;
        partial void OnAlternate1SmallImageFileNameChanging(global::System.String value);
        partial void OnAlternate1SmallImageFileNameChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _Alternate1LargeImageFileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Alternate1LargeImageFileName");
                    OnAlternate1LargeImageFileNameChanged();
                }
            }
        }
        private global::System.String _Alternate1LargeImageFileName;
        partial void OnAlternate1LargeImageFileNameChanging(global::System.String value);
        partial void OnAlternate1LargeImageFileNameChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _Alternate2SmallImageFileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Alternate2SmallImageFileName");
                    OnAlternate2SmallImageFileNameChanged();
                }
            }
        }
        private global::System.String _Alternate2SmallImageFileName;
        partial void OnAlternate2SmallImageFileNameChanging(global::System.String value);
        partial void OnAlternate2SmallImageFileNameChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _Alternate2LargeImageFileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Alternate2LargeImageFileName");
                    OnAlternate2LargeImageFileNameChanged();
                }
            }
        }
        private global::System.String _Alternate2LargeImageFileName;
        partial void OnAlternate2LargeImageFileNameChanging(global::System.String value);
        partial void OnAlternate2LargeImageFileNameChanged();
    
        /// <summary>
        /// The group bounds are independent nullable decimals. GroupMinListPrice may be set larger
        /// than GroupMaxListPrice, or set while the maximum stays null, without error.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Decimal> GroupMinListPrice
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
                    _GroupMinListPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupMinListPrice");
                    OnGroupMinListPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _GroupMinListPrice;
        partial void OnGroupMinListPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnGroupMinListPriceChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Decimal> GroupMaxListPrice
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
                    _GroupMaxListPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupMaxListPrice");
                    OnGroupMaxListPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _GroupMaxListPrice;
        partial void OnGroupMaxListPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnGroupMaxListPriceChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Decimal> GroupMinMemberPrice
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
                    _GroupMinMemberPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupMinMemberPrice");
                    OnGroupMinMemberPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _GroupMinMemberPrice;
        partial void OnGroupMinMemberPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnGroupMinMemberPriceChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Decimal> GroupMaxMemberPrice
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
                    _GroupMaxMemberPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupMaxMemberPrice");
                    OnGroupMaxMemberPriceChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _GroupMaxMemberPrice;
        partial void OnGroupMaxMemberPriceChanging(Nullable<global::System.Decimal> value);
        partial void OnGroupMaxMemberPriceChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> DisplayGroupSalePrice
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
                    _DisplayGroupSalePrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayGroupSalePrice");
                    OnDisplayGroupSalePriceChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _DisplayGroupSalePrice;
        partial void OnDisplayGroupSalePriceChanging(Nullable<global::System.Boolean> value);
        partial void OnDisplayGroupSalePriceChanged();
    
        /// <summary>
        /// GroupSaleEndDate is separate from SalePriceEndDate, and neither is read by
        /// DisplayGroupSalePrice. Each of the three is set and reported on its own.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        /// FlexibleGift and RecurringGift are independent flags; both may be true, both false or
        /// both null at once.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> FlexibleGift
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
                    _FlexibleGift = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FlexibleGift");
                    OnFlexibleGiftChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _FlexibleGift;
        partial void OnFlexibleGiftChanging(Nullable<global::System.Boolean> value);
        partial void OnFlexibleGiftChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> RecurringGift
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
                    _RecurringGift = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RecurringGift");
                    OnRecurringGiftChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _RecurringGift;
        partial void OnRecurringGiftChanging(Nullable<global::System.Boolean> value);
        partial void OnRecurringGiftChanged();
    
        /// <summary>
        /// MeetingCancelled does not clear or change MeetingFull, the seat counts or the waitlist
        /// flag. Each keeps whatever value was last assigned to it.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> MeetingCancelled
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
                    _MeetingCancelled = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingCancelled");
                    OnMeetingCancelledChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _MeetingCancelled;
        partial void OnMeetingCancelledChanging(Nullable<global::System.Boolean> value);
        partial void OnMeetingCancelledChanged();
    
        /// <summary>
        /// PreorderAvailable does not require PreorderAvailableDate to be set, and setting the date
        /// does not set the flag; they change only when each is assigned.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> PreorderAvailable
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
                    _PreorderAvailable = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PreorderAvailable");
                    OnPreorderAvailableChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _PreorderAvailable;
        partial void OnPreorderAvailableChanging(Nullable<global::System.Boolean> value);
        partial void OnPreorderAvailableChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> PreorderAvailableDate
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
                    _PreorderAvailableDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PreorderAvailableDate");
                    OnPreorderAvailableDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _PreorderAvailableDate;
        partial void OnPreorderAvailableDateChanging(Nullable<global::System.DateTime> value);
        partial void OnPreorderAvailableDateChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> MeetingWaitlistAvailable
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
                    _MeetingWaitlistAvailable = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingWaitlistAvailable");
                    OnMeetingWaitlistAvailableChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _MeetingWaitlistAvailable;
        partial void OnMeetingWaitlistAvailableChanging(Nullable<global::System.Boolean> value);
        partial void OnMeetingWaitlistAvailableChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> MeetingLimitedSeatsAvailable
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
                    _MeetingLimitedSeatsAvailable = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingLimitedSeatsAvailable");
                    OnMeetingLimitedSeatsAvailableChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _MeetingLimitedSeatsAvailable;
        partial void OnMeetingLimitedSeatsAvailableChanging(Nullable<global::System.Boolean> value);
        partial void OnMeetingLimitedSeatsAvailableChanged();
    
        /// <summary>
        /// MeetingAvailableSeatsCount is not derived from MeetingFull or
        /// MeetingLimitedSeatsAvailable. A count of 0 with MeetingFull false, or a positive count
        /// with MeetingFull true, is stored as given.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> MeetingAvailableSeatsCount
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
                    _MeetingAvailableSeatsCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingAvailableSeatsCount");
                    OnMeetingAvailableSeatsCountChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _MeetingAvailableSeatsCount;
        partial void OnMeetingAvailableSeatsCountChanging(Nullable<global::System.Int32> value);
        partial void OnMeetingAvailableSeatsCountChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> LimitedQuantityAvailable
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
                    _LimitedQuantityAvailable = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LimitedQuantityAvailable");
                    OnLimitedQuantityAvailableChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _LimitedQuantityAvailable;
        partial void OnLimitedQuantityAvailableChanging(Nullable<global::System.Boolean> value);
        partial void OnLimitedQuantityAvailableChanged();
    
        /// <summary>
        /// The print and digital edition flags are separate. Both may be true for one product, and
        /// neither is tied to SubscriptionFrequency.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> SubscriptionPrintEditionFlag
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
                    _SubscriptionPrintEditionFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubscriptionPrintEditionFlag");
                    OnSubscriptionPrintEditionFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _SubscriptionPrintEditionFlag;
        partial void OnSubscriptionPrintEditionFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnSubscriptionPrintEditionFlagChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> SubscriptionDigitalEditionFlag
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
                    _SubscriptionDigitalEditionFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubscriptionDigitalEditionFlag");
                    OnSubscriptionDigitalEditionFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _SubscriptionDigitalEditionFlag;
        partial void OnSubscriptionDigitalEditionFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnSubscriptionDigitalEditionFlagChanged();
    
        /// <summary>
        /// SubscriptionFrequency is free text. No parsing or fixed set of values is applied here,
        /// so the guard compares it character by character.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _SubscriptionFrequency = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubscriptionFrequency");
                    OnSubscriptionFrequencyChanged();
                }
            }
        }
        private global::System.String _SubscriptionFrequency;
        partial void OnSubscriptionFrequencyChanging(global::System.String value);
        partial void OnSubscriptionFrequencyChanged();
    
        /// <summary>
        /// ISBN strings are stored without format or checksum validation. The same number written
        /// with and without hyphens counts as two different values in the guard below.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _InventoryIsbn = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("InventoryIsbn");
                    OnInventoryIsbnChanged();
                }
            }
        }
        private global::System.String _InventoryIsbn;
        partial void OnInventoryIsbnChanging(global::System.String value);
        partial void OnInventoryIsbnChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _DigitalContentDeliveryIsbn = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DigitalContentDeliveryIsbn");
                    OnDigitalContentDeliveryIsbnChanged();
                }
            }
        }
        private global::System.String _DigitalContentDeliveryIsbn;
        partial void OnDigitalContentDeliveryIsbnChanging(global::System.String value);
        partial void OnDigitalContentDeliveryIsbnChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _ProductClassCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductClassCode");
                    OnProductClassCodeChanged();
                }
            }
        }
        private global::System.String _ProductClassCode;
        partial void OnProductClassCodeChanging(global::System.String value);
        partial void OnProductClassCodeChanged();
    
        /// <summary>
        /// NextInventoryAvailableDate is not cleared when NumberInStock becomes positive; each
        /// property changes only when it is assigned.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> NextInventoryAvailableDate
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
                    _NextInventoryAvailableDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NextInventoryAvailableDate");
                    OnNextInventoryAvailableDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _NextInventoryAvailableDate;
        partial void OnNextInventoryAvailableDateChanging(Nullable<global::System.DateTime> value);
        partial void OnNextInventoryAvailableDateChanged();
    
        /// <summary>
        /// PackageDiscountPercentage is a nullable decimal with no range check. Like the prices, it
        /// compares equal across different scales, so 5.0m over 5m raises no change.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Decimal> PackageDiscountPercentage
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
                    _PackageDiscountPercentage = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PackageDiscountPercentage");
                    OnPackageDiscountPercentageChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _PackageDiscountPercentage;
        partial void OnPackageDiscountPercentageChanging(Nullable<global::System.Decimal> value);
        partial void OnPackageDiscountPercentageChanged();
    
        /// <summary>
        /// ShoppingCartTag is stored as given; no lookup or validation of its content happens in
        /// this class.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _ShoppingCartTag = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShoppingCartTag");
                    OnShoppingCartTagChanged();
                }
            }
        }
        private global::System.String _ShoppingCartTag;
        partial void OnShoppingCartTagChanging(global::System.String value);
        partial void OnShoppingCartTagChanged();
    
        /// <summary>
        /// AllowGroupPurchase is stored independently of the group price bounds and
        /// DisplayGroupSalePrice.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        /// CECredit is a single string and is separate from the CECredits collection near the end
        /// of the class. Filling one does not fill the other.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _CECredit = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CECredit");
                    OnCECreditChanged();
                }
            }
        }
        private global::System.String _CECredit;
        partial void OnCECreditChanging(global::System.String value);
        partial void OnCECreditChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _OriginalShortDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OriginalShortDescription");
                    OnOriginalShortDescriptionChanged();
                }
            }
        }
        private global::System.String _OriginalShortDescription;
        partial void OnOriginalShortDescriptionChanging(global::System.String value);
        partial void OnOriginalShortDescriptionChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _OriginalLongDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OriginalLongDescription");
                    OnOriginalLongDescriptionChanged();
                }
            }
        }
        private global::System.String _OriginalLongDescription;
        partial void OnOriginalLongDescriptionChanging(global::System.String value);
        partial void OnOriginalLongDescriptionChanged();
    
        /// <summary>
        /// EligibleForFreeShipping is independent of ShippingMessage; either can be set while the
        /// other is null.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _ProductTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductTypeCode");
                    OnProductTypeCodeChanged();
                }
            }
        }
        private global::System.String _ProductTypeCode;
        partial void OnProductTypeCodeChanging(global::System.String value);
        partial void OnProductTypeCodeChanged();
    
        /// <summary>
        /// FacilityAddress and Location are two unrelated strings here. Neither is parsed or used
        /// to fill the other.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        /// AddToCartFlag is stored as given and is not computed from Discontinued, stock or the
        /// meeting flags.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        /// Keywords and SEOKeywordsContent are separate fields; setting one leaves the other
        /// unchanged.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        /// The SEO text properties are stored verbatim. No HTML encoding, trimming or length limit
        /// is applied by these setters.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        /// SEOTwitterUsername is stored as given, with or without any leading symbol; the guard
        /// treats those as different strings.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        /// PageURLMask is stored as text only. Nothing in this entity expands it, substitutes
        /// values into it or checks that it forms a valid URL.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        /// DefaultImageAltText goes with the main image names only by convention; changing an image
        /// file name does not change any alt text.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _DefaultImageAltText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DefaultImageAltText");
                    OnDefaultImageAltTextChanged();
                }
            }
        }
        private global::System.String _DefaultImageAltText;
        partial void OnDefaultImageAltTextChanging(global::System.String value);
        partial void OnDefaultImageAltTextChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _Alt1ImageAltText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Alt1ImageAltText");
                    OnAlt1ImageAltTextChanged();
                }
            }
        }
        private global::System.String _Alt1ImageAltText;
        partial void OnAlt1ImageAltTextChanging(global::System.String value);
        partial void OnAlt1ImageAltTextChanged();
    
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _Alt2ImageAltText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Alt2ImageAltText");
                    OnAlt2ImageAltTextChanged();
                }
            }
        }
        private global::System.String _Alt2ImageAltText;
        partial void OnAlt2ImageAltTextChanging(global::System.String value);
        partial void OnAlt2ImageAltTextChanged();
    
        /// <summary>
        /// OperationResult is an Int32 status value with its own backing field _OperationResult. It
        /// shares nothing with operationResult below except its letters.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        /// RedirectProductID is a plain number. Nothing here loads or follows the product it
        /// identifies, and it may equal ProductID.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        /// DCDPreorderAvailableDate and PreorderAvailableDate are separate dates. Neither is
        /// derived from the other or from PreorderAvailable.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> DCDPreorderAvailableDate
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
                    _DCDPreorderAvailableDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DCDPreorderAvailableDate");
                    OnDCDPreorderAvailableDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _DCDPreorderAvailableDate;
        partial void OnDCDPreorderAvailableDateChanging(Nullable<global::System.DateTime> value);
        partial void OnDCDPreorderAvailableDateChanged();
    
        /// <summary>
        /// ProductRenewableFlag is a three-state flag like the others; null and false are different
        /// values to the guard.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> ProductRenewableFlag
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
                    _ProductRenewableFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductRenewableFlag");
                    OnProductRenewableFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _ProductRenewableFlag;
        partial void OnProductRenewableFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnProductRenewableFlagChanged();
    
        /// <summary>
        /// QuestionaireTitle keeps this exact spelling in the property name, the ReportProperty
        /// strings and the model attribute, and all four must stay identical for tracking to
        /// resolve it.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
    
        /// <summary>
        /// operationResult is a Nullable&lt;Boolean&gt; whose name differs from OperationResult
        /// only by case. C# treats them as distinct members, and DataContract and XML output keep
        /// them apart as differently cased element names.
        /// </summary>
        [DataMemberAttribute()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        /// <summary>
        /// _operationResult is separate from _OperationResult; binary serialization writes both
        /// fields under their own case-distinct names.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();
    
        /// <summary>
        /// The navigation attribute names the model namespace, the association and the target role;
        /// these must match an association in the model for the relationship manager to resolve the
        /// collection. XmlArray and XmlArrayItem make XmlSerializer write an Options element with
        /// one ProductOptionItem child per item, and SoapIgnore leaves the collection out of
        /// SOAP-encoded serialization.
        /// </summary>
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingDetailOutputOptionsToProductOptionItem", "ProductOptionItem")]
        [XmlArray("Options"), XmlArrayItem(ElementName="ProductOptionItem", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.ProductOptionItem))]
        [SoapIgnore]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductOptionItem> Options
        {
            get
            {
                // The getter asks the relationship manager for the collection by full association
                // name and role. The manager keeps one collection per association end, so repeated
                // reads return the same object, and on a new detached instance that collection is
                // empty.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductOptionItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputOptionsToProductOptionItem", "ProductOptionItem");
            }
            set
            {
                // A null assignment is ignored, and the existing collection stays in place. A
                // non-null collection is handed to InitializeRelatedCollection, which binds it to
                // this entity. That call is intended for collections rebuilt during
                // deserialization and refuses a collection that already belongs to another entity.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductOptionItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputOptionsToProductOptionItem", "ProductOptionItem", value);
                }
            }
        }
    
        /// <summary>
        /// OptionsMapping follows the same pattern as Options but uses its own association and
        /// holds ProductOptionSetup items. This code does not link items in OptionsMapping to items
        /// in Options.
        /// </summary>
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingDetailOutputOptionsMappingToProductOptionSetup", "ProductOptionSetup")]
        [XmlArray("OptionsMapping"), XmlArrayItem(ElementName="ProductOptionSetup", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.ProductOptionSetup))]
        [SoapIgnore]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductOptionSetup> OptionsMapping
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductOptionSetup>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputOptionsMappingToProductOptionSetup", "ProductOptionSetup");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductOptionSetup>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputOptionsMappingToProductOptionSetup", "ProductOptionSetup", value);
                }
            }
        }
    
        /// <summary>
        /// ListPriceOptions, MemberPriceOptions and YourPriceOptions all hold PriceItem entities
        /// under the same role name, but each uses its own association name. They are therefore
        /// three separate collections, and the association string, not the item type, decides which
        /// one a call reaches.
        /// </summary>
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingDetailOutputListPriceOptionsToPriceItem", "PriceItem")]
        [XmlArray("ListPriceOptions"), XmlArrayItem(ElementName="PriceItem", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem))]
        [SoapIgnore]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem> ListPriceOptions
        {
            get
            {
                // The association name appears here, in the setter and in the attribute. Adding or
                // editing a price list means changing all three together; a mismatch would send
                // reads and writes to different collections.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputListPriceOptionsToPriceItem", "PriceItem");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputListPriceOptionsToPriceItem", "PriceItem", value);
                }
            }
        }
    
        /// <summary>
        /// MemberPriceOptions reads and binds through its own association. Adding a PriceItem here
        /// does not make it appear in ListPriceOptions or YourPriceOptions.
        /// </summary>
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingDetailOutputMemberPriceOptionsToPriceItem", "PriceItem")]
        [XmlArray("MemberPriceOptions"), XmlArrayItem(ElementName="PriceItem", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem))]
        [SoapIgnore]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem> MemberPriceOptions
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputMemberPriceOptionsToPriceItem", "PriceItem");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputMemberPriceOptionsToPriceItem", "PriceItem", value);
                }
            }
        }
    
        /// <summary>
        /// YourPriceOptions is independent of the YourPrice scalar. Filling the collection does not
        /// set YourPrice, and setting YourPrice does not add an item.
        /// </summary>
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingDetailOutputYourPriceOptionsToPriceItem", "PriceItem")]
        [XmlArray("YourPriceOptions"), XmlArrayItem(ElementName="PriceItem", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem))]
        [SoapIgnore]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem> YourPriceOptions
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputYourPriceOptionsToPriceItem", "PriceItem");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputYourPriceOptionsToPriceItem", "PriceItem", value);
                }
            }
        }
    
        /// <summary>
        /// QuantityDiscounts only carries ProductQuantityDiscount entities. Nothing in this class
        /// applies them to any price property or to PackageDiscountPercentage.
        /// </summary>
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingDetailOutputQuantityDiscountsToProductQuantityDiscount", "ProductQuantityDiscount")]
        [XmlArray("QuantityDiscounts"), XmlArrayItem(ElementName="ProductQuantityDiscount", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.ProductQuantityDiscount))]
        [SoapIgnore]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductQuantityDiscount> QuantityDiscounts
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductQuantityDiscount>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputQuantityDiscountsToProductQuantityDiscount", "ProductQuantityDiscount");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductQuantityDiscount>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputQuantityDiscountsToProductQuantityDiscount", "ProductQuantityDiscount", value);
                }
            }
        }
    
        /// <summary>
        /// ECDDownloadFiles holds ProductECDDownloadFile entities and is unrelated to
        /// DigitalContentDeliveryIsbn in this code; neither is filled from the other.
        /// </summary>
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingDetailOutputECDDownloadFilesToProductECDDownloadFile", "ProductECDDownloadFile")]
        [XmlArray("ECDDownloadFiles"), XmlArrayItem(ElementName="ProductECDDownloadFile", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.ProductECDDownloadFile))]
        [SoapIgnore]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductECDDownloadFile> ECDDownloadFiles
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductECDDownloadFile>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputECDDownloadFilesToProductECDDownloadFile", "ProductECDDownloadFile");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductECDDownloadFile>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputECDDownloadFilesToProductECDDownloadFile", "ProductECDDownloadFile", value);
                }
            }
        }
    
        /// <summary>
        /// Components holds ProductComponent entities. IsUmbrellaProduct is not set or checked
        /// according to whether this collection has items.
        /// </summary>
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingDetailOutputComponentsToProductComponent", "ProductComponent")]
        [XmlArray("Components"), XmlArrayItem(ElementName="ProductComponent", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.ProductComponent))]
        [SoapIgnore]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductComponent> Components
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductComponent>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputComponentsToProductComponent", "ProductComponent");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductComponent>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputComponentsToProductComponent", "ProductComponent", value);
                }
            }
        }
    
        /// <summary>
        /// ProductIcons is serialized by XmlSerializer as a ProductIcons element with ProductIcon
        /// children, the same element name as the item type.
        /// </summary>
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingDetailOutputProductIconsToProductIcon", "ProductIcon")]
        [XmlArray("ProductIcons"), XmlArrayItem(ElementName="ProductIcon", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.ProductIcon))]
        [SoapIgnore]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductIcon> ProductIcons
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductIcon>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputProductIconsToProductIcon", "ProductIcon");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductIcon>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputProductIconsToProductIcon", "ProductIcon", value);
                }
            }
        }
    
        /// <summary>
        /// LinkedCustomers holds ProductRelatedCustomer entities, reached only through this
        /// association. Its XML element name, LinkedCustomers, differs from the item element name,
        /// ProductRelatedCustomer.
        /// </summary>
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingDetailOutputLinkedCustomersToProductRelatedCustomer", "ProductRelatedCustomer")]
        [XmlArray("LinkedCustomers"), XmlArrayItem(ElementName="ProductRelatedCustomer", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedCustomer))]
        [SoapIgnore]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedCustomer> LinkedCustomers
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedCustomer>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputLinkedCustomersToProductRelatedCustomer", "ProductRelatedCustomer");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedCustomer>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputLinkedCustomersToProductRelatedCustomer", "ProductRelatedCustomer", value);
                }
            }
        }
    
        /// <summary>
        /// CECredits holds GetMeetingCalendarOutputCeCreditItem entities through an association of
        /// its own. Items added here belong to this entity's end of that association only, and the
        /// CECredit string above is left unchanged.
        /// </summary>
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingDetailOutputCECreditsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputCeCreditItem")]
        [XmlArray("CECredits"), XmlArrayItem(ElementName="GetMeetingCalendarOutputCeCreditItem", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputCeCreditItem))]
        [SoapIgnore]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputCeCreditItem> CECredits
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputCeCreditItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputCECreditsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputCeCreditItem");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingCalendarOutputCeCreditItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputCECreditsToGetMeetingCalendarOutputCeCreditItem", "GetMeetingCalendarOutputCeCreditItem", value);
                }
            }
        }
    
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingDetailOutputProductSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "ProductSEOAdditionalMetadataItem")]
        [XmlArray("ProductSEOAdditionalMetadata"), XmlArrayItem(ElementName="ProductSEOAdditionalMetadataItem", Type=typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.ProductSEOAdditionalMetadataItem))]
        [SoapIgnore]
        public EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductSEOAdditionalMetadataItem> ProductSEOAdditionalMetadata
        {
            get
            {
                // Reads the last collection by its association and role name. The same single
                // collection instance is returned on each read, so code that keeps a reference
                // sees later additions.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductSEOAdditionalMetadataItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputProductSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "ProductSEOAdditionalMetadataItem");
            }
            set
            {
                // As with the other collections, a null assignment leaves the current metadata
                // collection untouched. Clearing it requires calling Clear on the collection
                // returned by the getter, not assigning null.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.ProductSEOAdditionalMetadataItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputProductSEOAdditionalMetadataToProductSEOAdditionalMetadataItem", "ProductSEOAdditionalMetadataItem", value);
                }
            }
        }
    }
    #endregion
    #region ComplexTypes

    #endregion
}

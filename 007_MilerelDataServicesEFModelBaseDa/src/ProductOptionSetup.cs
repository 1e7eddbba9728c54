/*
 * Maps one product option setup entity from an Entity Framework conceptual model onto a CLR
 * object. The object can be written by DataContractSerializer, XmlSerializer or binary
 * serialization. A static factory fills every scalar property in one call, and every scalar setter
 * follows the same sequence: compare with the stored field, report the coming change, store the
 * value as returned by StructuralObject.SetValidValue, then report the finished change. That
 * sequence keeps an attached context's change tracker and any listeners in step with each edit.
 * Four navigation properties reach two parent entities and a PriceItem collection through the
 * relationship manager, identified by association name and target role.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ProductOptionSetup")]
    [DataContractAttribute(IsReference=true)]
    public class ProductOptionSetup : BusinessEntity
    {
        /// <summary>
        /// Takes plain int, bool, DateTime and decimal arguments and assigns them to nullable
        /// properties, so an entity built here starts with every value-type property holding a
        /// value and none null. A caller who wants null in, say, NumberInStock must assign it after
        /// this call. A DateTime argument left at default is stored as DateTime.MinValue, not null,
        /// so HasValue is true for it.
        /// </summary>
        public static ProductOptionSetup CreateProductOptionSetup(string InternalKey, string NavigationKey, int ProductId, string Option1Code, string Option1Subcode, string Option2Code, string Option2Subcode, string Subsystem, int NumberInStock, bool Discontinued, bool MeetingFull, bool BackorderAvailable, bool MembersOnly, bool MeetingCancelled, bool PreorderAvailable, bool MeetingWaitlistAvailable, bool MeetingLimitedSeatsAvailable, int MeetingAvailableSeatsCount, bool LimitedQuantityAvailable, global::System.DateTime PreorderAvailableDate, global::System.DateTime NextInventoryAvailableDate, string ShoppingCartTag, string ProductShortName, decimal Price, string FormattedPrice, decimal ListPrice, decimal ListSalePrice, decimal MemberPrice, decimal MemberSalePrice, decimal YourSalePrice, global::System.DateTime SalePriceEndDate, decimal PackageDiscountPercentage)
        {
            // Each assignment below goes through the public setter, not the backing field, so each
            // runs the change check, validation and notifications. The new object is not yet
            // attached to a context, so no state entry tracks these first writes.
            ProductOptionSetup productOptionSetup = new ProductOptionSetup();
            // Assigned first; a null InternalKey makes this setter throw before any other property
            // is filled, and the caller receives no object.
            productOptionSetup.InternalKey = InternalKey;
            productOptionSetup.NavigationKey = NavigationKey;
            // The int argument converts implicitly to int?, so 42 becomes a ProductId with
            // HasValue true and Value 42; the factory cannot produce a null ProductId.
            productOptionSetup.ProductId = ProductId;
            productOptionSetup.Option1Code = Option1Code;
            productOptionSetup.Option1Subcode = Option1Subcode;
            productOptionSetup.Option2Code = Option2Code;
            productOptionSetup.Option2Subcode = Option2Subcode;
            productOptionSetup.Subsystem = Subsystem;
            productOptionSetup.NumberInStock = NumberInStock;
            productOptionSetup.Discontinued = Discontinued;
            productOptionSetup.MeetingFull = MeetingFull;
            productOptionSetup.BackorderAvailable = BackorderAvailable;
            productOptionSetup.MembersOnly = MembersOnly;
            productOptionSetup.MeetingCancelled = MeetingCancelled;
            productOptionSetup.PreorderAvailable = PreorderAvailable;
            productOptionSetup.MeetingWaitlistAvailable = MeetingWaitlistAvailable;
            productOptionSetup.MeetingLimitedSeatsAvailable = MeetingLimitedSeatsAvailable;
            productOptionSetup.MeetingAvailableSeatsCount = MeetingAvailableSeatsCount;
            productOptionSetup.LimitedQuantityAvailable = LimitedQuantityAvailable;
            // Both date arguments are required DateTime values, so a caller with no preorder or
            // restock date must still pass one, for example DateTime.MinValue, and the property
            // then holds that value rather than null.
            productOptionSetup.PreorderAvailableDate = PreorderAvailableDate;
            productOptionSetup.NextInventoryAvailableDate = NextInventoryAvailableDate;
            productOptionSetup.ShoppingCartTag = ShoppingCartTag;
            productOptionSetup.ProductShortName = ProductShortName;
            // Price and FormattedPrice are set from separate arguments; nothing here derives the
            // text from the number, so the two agree only if the caller passes matching values.
            productOptionSetup.Price = Price;
            productOptionSetup.FormattedPrice = FormattedPrice;
            productOptionSetup.ListPrice = ListPrice;
            productOptionSetup.ListSalePrice = ListSalePrice;
            productOptionSetup.MemberPrice = MemberPrice;
            productOptionSetup.MemberSalePrice = MemberSalePrice;
            productOptionSetup.YourSalePrice = YourSalePrice;
            productOptionSetup.SalePriceEndDate = SalePriceEndDate;
            // Stored exactly as passed with no range limit, so whether 10 or 0.10 means ten
            // percent depends entirely on the callers that read it.
            productOptionSetup.PackageDiscountPercentage = PackageDiscountPercentage;
            return productOptionSetup;
        }
        #region Primitive Properties
    
        /// <summary>
        /// Backing field for the entity key; after any setter call it never holds null, because the
        /// setter rejects null.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// EntityKeyProperty=true makes InternalKey the key the object state manager uses to
        /// identify instances of this type, so two instances with the same InternalKey cannot both
        /// be attached to one context.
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
                // The string inequality operator compares contents, so assigning a value equal to
                // the current one skips both notifications and the write, leaves a tracked entity
                // unmodified, and does not trip the key protection below.
                if (_InternalKey != value)
                {
                    // Must run before the field write: it lets the tracker note the value being
                    // replaced, and for a key member of an attached entity that is not in the
                    // Added state it throws InvalidOperationException, so a tracked entity's key
                    // cannot be changed through this setter.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw a ConstraintException on null; any
                    // non-null string is returned unchanged and stored.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Runs after the write so the tracker sees the new value when it marks
                    // InternalKey modified for the next save, and listeners read the updated
                    // value.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
    
        private global::System.String _NavigationKey;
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
                // Same unchanged-value shortcut as InternalKey: equal contents cause no
                // notification and no modified flag.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through, so NavigationKey can be cleared by assigning
                    // null, unlike InternalKey.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
    
        /// <summary>
        /// Nullable in storage and in the model attribute, even though the factory only accepts a
        /// plain int for it.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _ProductId;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // Nullable<int> uses lifted inequality: null against null counts as equal and
                // raises nothing, while null against 0 counts as different, so moving from null to
                // 0 is reported as a real change.
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    // The SetValidValue overload for nullable value types performs no check here
                    // and returns the value as given, so any int, negative ones included, is
                    // stored.
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
    
        /// <summary>
        /// The four option code and subcode strings are independent: each setter writes only its
        /// own field, so, for example, Option2Subcode can be set while Option2Code stays null.
        /// </summary>
        private global::System.String _Option1Code;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Option1Code
        {
            get
            {
                return _Option1Code;
            }
            set
            {
                if (_Option1Code != value)
                {
                    ReportPropertyChanging("Option1Code");
                    _Option1Code = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Option1Code");
                }
            }
        }
    
        private global::System.String _Option1Subcode;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Option1Subcode
        {
            get
            {
                return _Option1Subcode;
            }
            set
            {
                if (_Option1Subcode != value)
                {
                    ReportPropertyChanging("Option1Subcode");
                    _Option1Subcode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Option1Subcode");
                }
            }
        }
    
        private global::System.String _Option2Code;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Option2Code
        {
            get
            {
                return _Option2Code;
            }
            set
            {
                if (_Option2Code != value)
                {
                    ReportPropertyChanging("Option2Code");
                    _Option2Code = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Option2Code");
                }
            }
        }
    
        private global::System.String _Option2Subcode;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Option2Subcode
        {
            get
            {
                return _Option2Subcode;
            }
            set
            {
                if (_Option2Subcode != value)
                {
                    ReportPropertyChanging("Option2Subcode");
                    _Option2Subcode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Option2Subcode");
                }
            }
        }
    
        private global::System.String _Subsystem;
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
                    ReportPropertyChanging("Subsystem");
                    // Null is accepted here as for the other nullable strings; the setter does not
                    // validate Subsystem against any list of values.
                    _Subsystem = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subsystem");
                }
            }
        }
    
        /// <summary>
        /// Holds whatever count the caller assigns; no setter in this type lowers it, checks it
        /// against zero, or changes Discontinued, BackorderAvailable or LimitedQuantityAvailable
        /// when it changes.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _NumberInStock;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("NumberInStock");
                    _NumberInStock = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NumberInStock");
                }
            }
        }
    
        /// <summary>
        /// This flag and the following boolean flags are three-state: null, false and true are
        /// distinct, and a change from null to false raises notifications like any other change.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _Discontinued;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("Discontinued");
                    // As with every nullable value-type setter here, SetValidValue returns the
                    // value unchanged, so the only effect of this setter beyond the write is the
                    // pair of notifications.
                    _Discontinued = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Discontinued");
                }
            }
        }
    
        /// <summary>
        /// Each of the meeting flags is stored on its own; setting MeetingCancelled or MeetingFull
        /// does not alter the waitlist or limited-seat flags, so callers must keep them consistent.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _MeetingFull;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("MeetingFull");
                    _MeetingFull = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingFull");
                }
            }
        }
    
        private global::System.Nullable<global::System.Boolean> _BackorderAvailable;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("BackorderAvailable");
                    _BackorderAvailable = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BackorderAvailable");
                }
            }
        }
    
        private global::System.Nullable<global::System.Boolean> _MembersOnly;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("MembersOnly");
                    _MembersOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembersOnly");
                }
            }
        }
    
        private global::System.Nullable<global::System.Boolean> _MeetingCancelled;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("MeetingCancelled");
                    _MeetingCancelled = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingCancelled");
                }
            }
        }
    
        private global::System.Nullable<global::System.Boolean> _PreorderAvailable;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("PreorderAvailable");
                    _PreorderAvailable = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PreorderAvailable");
                }
            }
        }
    
        private global::System.Nullable<global::System.Boolean> _MeetingWaitlistAvailable;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("MeetingWaitlistAvailable");
                    _MeetingWaitlistAvailable = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingWaitlistAvailable");
                }
            }
        }
    
        private global::System.Nullable<global::System.Boolean> _MeetingLimitedSeatsAvailable;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("MeetingLimitedSeatsAvailable");
                    _MeetingLimitedSeatsAvailable = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingLimitedSeatsAvailable");
                }
            }
        }
    
        /// <summary>
        /// Independent of MeetingFull and MeetingLimitedSeatsAvailable: storing 0 here does not set
        /// MeetingFull, and setting MeetingFull does not zero this count.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _MeetingAvailableSeatsCount;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("MeetingAvailableSeatsCount");
                    _MeetingAvailableSeatsCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingAvailableSeatsCount");
                }
            }
        }
    
        private global::System.Nullable<global::System.Boolean> _LimitedQuantityAvailable;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("LimitedQuantityAvailable");
                    _LimitedQuantityAvailable = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LimitedQuantityAvailable");
                }
            }
        }
    
        /// <summary>
        /// Null means no date is stored; a value built by the factory is never null, even if the
        /// caller meant no preorder date.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _PreorderAvailableDate;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("PreorderAvailableDate");
                    _PreorderAvailableDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PreorderAvailableDate");
                }
            }
        }
    
        private global::System.Nullable<global::System.DateTime> _NextInventoryAvailableDate;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> NextInventoryAvailableDate
        {
            get
            {
                return _NextInventoryAvailableDate;
            }
            set
            {
                // Lifted comparison on DateTime? treats two equal instants as unchanged, so
                // reassigning the same date raises no notifications.
                if (_NextInventoryAvailableDate != value)
                {
                    ReportPropertyChanging("NextInventoryAvailableDate");
                    _NextInventoryAvailableDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NextInventoryAvailableDate");
                }
            }
        }
    
        private global::System.String _ShoppingCartTag;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("ShoppingCartTag");
                    _ShoppingCartTag = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShoppingCartTag");
                }
            }
        }
    
        /// <summary>
        /// Stored as given, with null allowed; the setter does not trim or shorten the text.
        /// </summary>
        private global::System.String _ProductShortName;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductShortName
        {
            get
            {
                return _ProductShortName;
            }
            set
            {
                if (_ProductShortName != value)
                {
                    ReportPropertyChanging("ProductShortName");
                    _ProductShortName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductShortName");
                }
            }
        }
    
        private global::System.Nullable<global::System.Decimal> _Price;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> Price
        {
            get
            {
                return _Price;
            }
            set
            {
                if (_Price != value)
                {
                    ReportPropertyChanging("Price");
                    _Price = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Price");
                }
            }
        }
    
        /// <summary>
        /// Its model attribute declares it non-nullable, while the setter passes true to
        /// SetValidValue, so the setter itself lets null through.
        /// </summary>
        private global::System.String _FormattedPrice;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String FormattedPrice
        {
            get
            {
                return _FormattedPrice;
            }
            set
            {
                if (_FormattedPrice != value)
                {
                    ReportPropertyChanging("FormattedPrice");
                    _FormattedPrice = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FormattedPrice");
                }
            }
        }
    
        /// <summary>
        /// The list, member, sale and "your" prices each have their own field and setter; none is
        /// computed from another, so a caller who updates one must update the others it depends on.
        /// </summary>
        private global::System.Nullable<global::System.Decimal> _ListPrice;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("ListPrice");
                    _ListPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListPrice");
                }
            }
        }
    
        private global::System.Nullable<global::System.Decimal> _ListSalePrice;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("ListSalePrice");
                    _ListSalePrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListSalePrice");
                }
            }
        }
    
        private global::System.Nullable<global::System.Decimal> _MemberPrice;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("MemberPrice");
                    _MemberPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberPrice");
                }
            }
        }
    
        private global::System.Nullable<global::System.Decimal> _MemberSalePrice;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("MemberSalePrice");
                    _MemberSalePrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberSalePrice");
                }
            }
        }
    
        private global::System.Nullable<global::System.Decimal> _YourSalePrice;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("YourSalePrice");
                    _YourSalePrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourSalePrice");
                }
            }
        }
    
        /// <summary>
        /// Only stored; nothing in this type compares it with the current time or clears the sale
        /// prices once the date has passed.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _SalePriceEndDate;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("SalePriceEndDate");
                    _SalePriceEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SalePriceEndDate");
                }
            }
        }
    
        private global::System.Nullable<global::System.Decimal> _PackageDiscountPercentage;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("PackageDiscountPercentage");
                    _PackageDiscountPercentage = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PackageDiscountPercentage");
                }
            }
        }
    
        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductListingDetailOutputOptionsMappingToProductOptionSetup", "ProductListingDetailOutput")]
        public ProductListingDetailOutput OptionsMapping
        {
            // Reading this property returns the Value of the EntityReference for this association
            // and role. That value is the related ProductListingDetailOutput, or null when nothing
            // is related or loaded. XmlSerializer and SOAP serialization skip this property, while
            // DataContractSerializer includes it, and the class's IsReference=true lets a parent
            // that refers back to this entity be written once.
            get
            {
                // The association name and role are plain strings resolved at run time; a name
                // that does not match the model fails only when this line executes, not at compile
                // time.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputOptionsMappingToProductOptionSetup", "ProductListingDetailOutput").Value;
            }
            // Assigning an entity replaces the current parent in this association; assigning null
            // removes the relationship without deleting the parent entity.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputOptionsMappingToProductOptionSetup", "ProductListingDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<ProductListingDetailOutput> OptionsMappingReference
        {
            // Exposes the EntityReference itself rather than the parent, so callers can call Load,
            // check IsLoaded, or read EntityKey without materializing the
            // ProductListingDetailOutput.
            get
            {
                // Returns the same reference object that the OptionsMapping getter reads Value
                // from, so changes made through either property are seen by the other.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputOptionsMappingToProductOptionSetup", "ProductListingDetailOutput");
            }
            set
            {
                // A null assignment, for example from a deserializer that found no reference, is
                // ignored and the existing reference is kept; only a non-null EntityReference is
                // installed through InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductListingDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ProductListingDetailOutputOptionsMappingToProductOptionSetup", "ProductListingDetailOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItemAttribute(ElementName="PriceItem", Type=typeof(PriceItem))]
        [XmlArrayAttribute("YourRateOptions")]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductOptionSetupYourRateOptionsToPriceItem", "PriceItem")]
        public EntityCollection<PriceItem> YourRateOptions
        {
            // XmlSerializer writes this collection as a YourRateOptions element with one PriceItem
            // element per item, SOAP serialization skips it, and DataContractSerializer includes
            // it.
            get
            {
                // GetRelatedCollection returns the collection for this association even when no
                // PriceItem is loaded, so callers get an empty collection rather than null and can
                // add items before saving.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductOptionSetupYourRateOptionsToPriceItem", "PriceItem");
            }
            set
            {
                // Null is ignored as for the reference setters; a non-null collection, such as one
                // built during deserialization, is wired into this entity's relationship manager
                // by InitializeRelatedCollection.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductOptionSetupYourRateOptionsToPriceItem", "PriceItem", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductRelatedDetailsUmbrellaOptionsMappingToProductOptionSetup", "ProductRelatedDetails")]
        public ProductRelatedDetails UmbrellaOptionsMapping
        {
            // Same pattern as OptionsMapping but for a ProductRelatedDetails parent through a
            // separate association, so an option setup can be related to both parents at once and
            // each link is managed on its own.
            get
            {
                // Returns null when no ProductRelatedDetails is related or loaded; callers must
                // handle null before dereferencing it.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsUmbrellaOptionsMappingToProductOptionSetup", "ProductRelatedDetails").Value;
            }
            // Assigning null removes only this association; the OptionsMapping link to
            // ProductListingDetailOutput stays as it was.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsUmbrellaOptionsMappingToProductOptionSetup", "ProductRelatedDetails").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<ProductRelatedDetails> UmbrellaOptionsMappingReference
        {
            get
            {
                // Gives access to the underlying EntityReference so code can load or inspect the
                // ProductRelatedDetails parent, or read its key, without going through Value.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsUmbrellaOptionsMappingToProductOptionSetup", "ProductRelatedDetails");
            }
            set
            {
                // Null is ignored and the existing reference kept; a non-null EntityReference is
                // installed through InitializeRelatedReference, as for OptionsMappingReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductRelatedDetails>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsUmbrellaOptionsMappingToProductOptionSetup", "ProductRelatedDetails", value);
                }
            }
        }
    
        #endregion
    }
    
}

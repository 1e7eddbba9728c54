/*
 * Defines an Entity Framework entity that holds one product's details: keys, descriptive text,
 * several price tiers with matching sale prices, availability and sale end dates, image file
 * names, group price ranges and a package discount. CreateProductRelatedDetails builds an instance
 * by passing every value through the public setters, so construction takes the same path as any
 * later edit. Each scalar setter compares the incoming value with its backing field and, only when
 * they differ, raises the changing notice, stores the value through StructuralObject.SetValidValue
 * and raises the changed notice. The navigation properties have no fields of their own. They read
 * and write the related collections and the single ProductRelation reference through the entity's
 * RelationshipManager, keyed by relationship and role names that must match the model.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;

    /// <summary>
    /// Serializable permits binary serialization. DataContract with IsReference = true makes the
    /// data contract serializer write each instance once and refer back to it afterwards, so a
    /// graph that reaches the same entity twice keeps one object after a round trip. EdmEntityType
    /// binds the class to the ProductRelatedDetails entity type in the named conceptual namespace,
    /// and that name has to match the model for query results to be built as this class.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ProductRelatedDetails")]
    public class ProductRelatedDetails : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Builds a detached entity with all scalar properties assigned and no related collections
        /// or reference touched. The value-type parameters are not nullable, so they convert
        /// implicitly to the nullable properties and a factory-built instance never has a null
        /// price, date or flag. For example, a SalePriceEndDate passed as default(DateTime) is
        /// stored as DateTime.MinValue, not as null. String parameters may be null, and because the
        /// fresh fields are null as well, a null string matches its field and raises no change
        /// notices, while every non-null argument does.
        /// </summary>
        public static ProductRelatedDetails CreateProductRelatedDetails(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 ProductID, global::System.String ProductCode, global::System.String ProductName, global::System.String ShortDescription, global::System.String LongDescription, global::System.String Subsystem, global::System.Decimal ListPrice, global::System.Decimal ListSalePrice, global::System.Decimal MemberPrice, global::System.Decimal MemberSalePrice, global::System.Decimal YourPrice, global::System.Decimal YourSalePrice, global::System.DateTime SalePriceEndDate, global::System.String CurrencySymbol, global::System.Boolean IsUmbrellaProduct, global::System.Boolean MembersOnly, global::System.DateTime BeginDate, global::System.DateTime EndDate, global::System.String SmallImageFileName, global::System.String LargeImageFileName, global::System.String Alternate1SmallImageFileName, global::System.String Alternate1LargeImageFileName, global::System.String Alternate2SmallImageFileName, global::System.String Alternate2LargeImageFileName, global::System.Decimal GroupMinListPrice, global::System.Decimal GroupMaxListPrice, global::System.Decimal GroupMinMemberPrice, global::System.Decimal GroupMaxMemberPrice, global::System.Boolean DisplayGroupSalePrice, global::System.DateTime GroupSaleEndDate, global::System.String ProductClassCode, global::System.Decimal PackageDiscountPercentage)
        {
            // No explicit constructor is declared, so every backing field starts as null, and the
            // inequality checks in the setters below compare against that.
            ProductRelatedDetails productRelatedDetails = new ProductRelatedDetails();
            // With a null argument the setter sees null against null and skips SetValidValue
            // entirely, so no exception is raised here and the key stays null despite being
            // non-nullable in the model.
            productRelatedDetails.InternalKey = InternalKey;
            productRelatedDetails.NavigationKey = NavigationKey;
            // The int argument is lifted to Nullable<int>, so even 0 is a stored value and counts
            // as a change against the null field.
            productRelatedDetails.ProductID = ProductID;
            productRelatedDetails.ProductCode = ProductCode;
            productRelatedDetails.ProductName = ProductName;
            productRelatedDetails.ShortDescription = ShortDescription;
            productRelatedDetails.LongDescription = LongDescription;
            productRelatedDetails.Subsystem = Subsystem;
            productRelatedDetails.ListPrice = ListPrice;
            productRelatedDetails.ListSalePrice = ListSalePrice;
            productRelatedDetails.MemberPrice = MemberPrice;
            productRelatedDetails.MemberSalePrice = MemberSalePrice;
            productRelatedDetails.YourPrice = YourPrice;
            productRelatedDetails.YourSalePrice = YourSalePrice;
            // Dates go in exactly as passed, with no check against BeginDate, EndDate or the
            // current time.
            productRelatedDetails.SalePriceEndDate = SalePriceEndDate;
            productRelatedDetails.CurrencySymbol = CurrencySymbol;
            productRelatedDetails.IsUmbrellaProduct = IsUmbrellaProduct;
            productRelatedDetails.MembersOnly = MembersOnly;
            productRelatedDetails.BeginDate = BeginDate;
            productRelatedDetails.EndDate = EndDate;
            productRelatedDetails.SmallImageFileName = SmallImageFileName;
            productRelatedDetails.LargeImageFileName = LargeImageFileName;
            productRelatedDetails.Alternate1SmallImageFileName = Alternate1SmallImageFileName;
            productRelatedDetails.Alternate1LargeImageFileName = Alternate1LargeImageFileName;
            productRelatedDetails.Alternate2SmallImageFileName = Alternate2SmallImageFileName;
            productRelatedDetails.Alternate2LargeImageFileName = Alternate2LargeImageFileName;
            productRelatedDetails.GroupMinListPrice = GroupMinListPrice;
            productRelatedDetails.GroupMaxListPrice = GroupMaxListPrice;
            productRelatedDetails.GroupMinMemberPrice = GroupMinMemberPrice;
            productRelatedDetails.GroupMaxMemberPrice = GroupMaxMemberPrice;
            productRelatedDetails.DisplayGroupSalePrice = DisplayGroupSalePrice;
            productRelatedDetails.GroupSaleEndDate = GroupSaleEndDate;
            productRelatedDetails.ProductClassCode = ProductClassCode;
            productRelatedDetails.PackageDiscountPercentage = PackageDiscountPercentage;
            // The new object is not attached to any context; it is tracked only once the calling
            // code adds or attaches it.
            return productRelatedDetails;
        }

        #region Primitive Properties
    
        /// <summary>
        /// The only property marked as the entity key, and the only scalar declared non-nullable,
        /// so it is what identifies the row. ProductID is an ordinary nullable column and plays no
        /// part in identity.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = true, IsNullable = false)]
        [DataMember]
        public System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents ordinally and case-sensitively, so changing
                // "abc" to "ABC" reports a change, while assigning an equal string held in a
                // different object does not.
                if (_InternalKey != value)
                {
                    // The changing notice goes out before validation. Assigning null over a
                    // non-null key therefore sends the changing notice, then SetValidValue throws
                    // ConstraintException because isNullable is false. The old key stays in the
                    // field and no changed notice follows.
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // The changed notice comes only after the field holds the new value, so
                    // listeners see old and new values in that order.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private System.String _InternalKey;
        
        /// <summary>
        /// Optional text with no key role; nothing in this class derives it from InternalKey or
        /// checks that the two differ.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets SetValidValue accept null, so clearing NavigationKey
                    // succeeds and stores null.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private System.String _NavigationKey;
        
        /// <summary>
        /// Nullable in the model even though the factory takes a plain int, so a null here can only
        /// come from setting it directly or from the framework filling the entity.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public Nullable<global::System.Int32> ProductID
        {
            get
            {
                return _ProductID;
            }
            set
            {
                // The lifted inequality treats two nulls as equal and null against any number as
                // different. Setting 5 over null reports a change, and setting null over null
                // reports nothing.
                if (_ProductID != value)
                {
                    ReportPropertyChanging("ProductID");
                    // The nullable overload of SetValidValue takes no nullability flag, so null is
                    // stored as given.
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                }
            }
        }
        private Nullable<global::System.Int32> _ProductID;
        
        /// <summary>
        /// Free text with no format check; null and the empty string are distinct values here, so
        /// switching one for the other reports a change.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public System.String ProductCode
        {
            get
            {
                return _ProductCode;
            }
            set
            {
                if (_ProductCode != value)
                {
                    ReportPropertyChanging("ProductCode");
                    _ProductCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductCode");
                }
            }
        }
        private System.String _ProductCode;
        
        /// <summary>
        /// Same pattern as ProductCode. The name is independent of the code and may be null while
        /// the code is set.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public System.String ProductName
        {
            get
            {
                return _ProductName;
            }
            set
            {
                if (_ProductName != value)
                {
                    ReportPropertyChanging("ProductName");
                    _ProductName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductName");
                }
            }
        }
        private System.String _ProductName;
        
        /// <summary>
        /// Short and long descriptions are separate columns with no length check in this class, and
        /// neither is derived from the other.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public System.String ShortDescription
        {
            get
            {
                return _ShortDescription;
            }
            set
            {
                if (_ShortDescription != value)
                {
                    ReportPropertyChanging("ShortDescription");
                    _ShortDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortDescription");
                }
            }
        }
        private System.String _ShortDescription;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public System.String LongDescription
        {
            get
            {
                return _LongDescription;
            }
            set
            {
                if (_LongDescription != value)
                {
                    ReportPropertyChanging("LongDescription");
                    _LongDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LongDescription");
                }
            }
        }
        private System.String _LongDescription;
        
        /// <summary>
        /// Stored exactly as given, with no trimming and no case change, so callers that compare it
        /// must match its case themselves.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public System.String Subsystem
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
                    _Subsystem = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Subsystem");
                }
            }
        }
        private System.String _Subsystem;
        
        /// <summary>
        /// Each price below is an independent nullable decimal. This class does no arithmetic on
        /// any of them and keeps no ordering between a price and its sale price.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public Nullable<global::System.Decimal> ListPrice
        {
            get
            {
                return _ListPrice;
            }
            set
            {
                // Decimal equality ignores scale. Setting 10.0m over a stored 10.00m compares
                // equal, so nothing is reported and the field keeps 10.00m with its two decimal
                // places.
                if (_ListPrice != value)
                {
                    ReportPropertyChanging("ListPrice");
                    _ListPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListPrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _ListPrice;
        
        /// <summary>
        /// Nothing ties this to ListPrice, so a sale price above the list price, or a sale price
        /// with a null list price, is accepted unchanged.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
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
                    ReportPropertyChanging("ListSalePrice");
                    _ListSalePrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListSalePrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _ListSalePrice;
        
        /// <summary>
        /// The member tier mirrors the list tier, a regular price and a sale price, each settable
        /// and clearable on its own.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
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
                    ReportPropertyChanging("MemberPrice");
                    _MemberPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberPrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _MemberPrice;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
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
                    ReportPropertyChanging("MemberSalePrice");
                    _MemberSalePrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemberSalePrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _MemberSalePrice;
        
        /// <summary>
        /// The third tier follows the same pair pattern. None of the three tiers is computed from
        /// another within this class.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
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
                    ReportPropertyChanging("YourPrice");
                    _YourPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _YourPrice;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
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
                    ReportPropertyChanging("YourSalePrice");
                    _YourSalePrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourSalePrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _YourSalePrice;
        
        /// <summary>
        /// A single end date shared by all three sale prices; setting it does not change any price
        /// field.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public Nullable<global::System.DateTime> SalePriceEndDate
        {
            get
            {
                return _SalePriceEndDate;
            }
            set
            {
                // DateTime equality compares ticks only and ignores Kind. Replacing a local value
                // with a UTC value of the same ticks compares equal, so the Kind change is neither
                // reported nor stored.
                if (_SalePriceEndDate != value)
                {
                    ReportPropertyChanging("SalePriceEndDate");
                    _SalePriceEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SalePriceEndDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _SalePriceEndDate;
        
        /// <summary>
        /// A display string kept with each product. No price property in this class reads or
        /// formats with it.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public System.String CurrencySymbol
        {
            get
            {
                return _CurrencySymbol;
            }
            set
            {
                if (_CurrencySymbol != value)
                {
                    ReportPropertyChanging("CurrencySymbol");
                    _CurrencySymbol = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencySymbol");
                }
            }
        }
        private System.String _CurrencySymbol;
        
        /// <summary>
        /// A nullable flag with three states. Null to false counts as a change, because the lifted
        /// comparison treats null as different from both true and false.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public Nullable<global::System.Boolean> IsUmbrellaProduct
        {
            get
            {
                return _IsUmbrellaProduct;
            }
            set
            {
                // No code here links this flag to the UmbrellaOptions collections. Setting it
                // neither fills nor clears them.
                if (_IsUmbrellaProduct != value)
                {
                    ReportPropertyChanging("IsUmbrellaProduct");
                    _IsUmbrellaProduct = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsUmbrellaProduct");
                }
            }
        }
        private Nullable<global::System.Boolean> _IsUmbrellaProduct;
        
        /// <summary>
        /// Stored as given; nothing in this class reads it to hide or filter the member prices.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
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
                    ReportPropertyChanging("MembersOnly");
                    _MembersOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembersOnly");
                }
            }
        }
        private Nullable<global::System.Boolean> _MembersOnly;
        
        /// <summary>
        /// BeginDate and EndDate are set independently, and no check keeps BeginDate earlier than
        /// EndDate.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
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
                    ReportPropertyChanging("BeginDate");
                    _BeginDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BeginDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _BeginDate;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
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
        /// The image properties hold file names only. No path joining, extension check or existence
        /// test happens here, and passing true to SetValidValue lets any of them be cleared to
        /// null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public System.String SmallImageFileName
        {
            get
            {
                return _SmallImageFileName;
            }
            set
            {
                if (_SmallImageFileName != value)
                {
                    ReportPropertyChanging("SmallImageFileName");
                    _SmallImageFileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SmallImageFileName");
                }
            }
        }
        private System.String _SmallImageFileName;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public System.String LargeImageFileName
        {
            get
            {
                return _LargeImageFileName;
            }
            set
            {
                if (_LargeImageFileName != value)
                {
                    ReportPropertyChanging("LargeImageFileName");
                    _LargeImageFileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LargeImageFileName");
                }
            }
        }
        private System.String _LargeImageFileName;
        
        /// <summary>
        /// The alternate image pairs follow the main pair's small and large split. Each name is
        /// stored separately, so one size can be set while the other stays null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public System.String Alternate1SmallImageFileName
        {
            get
            {
                return _Alternate1SmallImageFileName;
            }
            set
            {
                if (_Alternate1SmallImageFileName != value)
                {
                    ReportPropertyChanging("Alternate1SmallImageFileName");
                    _Alternate1SmallImageFileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Alternate1SmallImageFileName");
                }
            }
        }
        private System.String _Alternate1SmallImageFileName;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public System.String Alternate1LargeImageFileName
        {
            get
            {
                return _Alternate1LargeImageFileName;
            }
            set
            {
                if (_Alternate1LargeImageFileName != value)
                {
                    ReportPropertyChanging("Alternate1LargeImageFileName");
                    _Alternate1LargeImageFileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Alternate1LargeImageFileName");
                }
            }
        }
        private System.String _Alternate1LargeImageFileName;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public System.String Alternate2SmallImageFileName
        {
            get
            {
                return _Alternate2SmallImageFileName;
            }
            set
            {
                if (_Alternate2SmallImageFileName != value)
                {
                    ReportPropertyChanging("Alternate2SmallImageFileName");
                    _Alternate2SmallImageFileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Alternate2SmallImageFileName");
                }
            }
        }
        private System.String _Alternate2SmallImageFileName;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public System.String Alternate2LargeImageFileName
        {
            get
            {
                return _Alternate2LargeImageFileName;
            }
            set
            {
                if (_Alternate2LargeImageFileName != value)
                {
                    ReportPropertyChanging("Alternate2LargeImageFileName");
                    _Alternate2LargeImageFileName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Alternate2LargeImageFileName");
                }
            }
        }
        private System.String _Alternate2LargeImageFileName;
        
        /// <summary>
        /// The group minimum and maximum list prices are independent fields with no check that the
        /// minimum is at or below the maximum.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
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
                    ReportPropertyChanging("GroupMinListPrice");
                    _GroupMinListPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupMinListPrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _GroupMinListPrice;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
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
                    ReportPropertyChanging("GroupMaxListPrice");
                    _GroupMaxListPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupMaxListPrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _GroupMaxListPrice;
        
        /// <summary>
        /// Same range pattern for member prices; the pair is unrelated to the list range above in
        /// this class.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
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
                    ReportPropertyChanging("GroupMinMemberPrice");
                    _GroupMinMemberPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupMinMemberPrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _GroupMinMemberPrice;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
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
                    ReportPropertyChanging("GroupMaxMemberPrice");
                    _GroupMaxMemberPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupMaxMemberPrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _GroupMaxMemberPrice;
        
        /// <summary>
        /// A nullable flag beside GroupSaleEndDate. Neither setter reads the other, so the flag can
        /// be true while the end date is null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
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
                    ReportPropertyChanging("DisplayGroupSalePrice");
                    _DisplayGroupSalePrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DisplayGroupSalePrice");
                }
            }
        }
        private Nullable<global::System.Boolean> _DisplayGroupSalePrice;
        
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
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
                    ReportPropertyChanging("GroupSaleEndDate");
                    _GroupSaleEndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("GroupSaleEndDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _GroupSaleEndDate;
        
        /// <summary>
        /// Optional text stored verbatim, with no lookup or validation against other properties.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public System.String ProductClassCode
        {
            get
            {
                return _ProductClassCode;
            }
            set
            {
                if (_ProductClassCode != value)
                {
                    ReportPropertyChanging("ProductClassCode");
                    _ProductClassCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductClassCode");
                }
            }
        }
        private System.String _ProductClassCode;
        
        /// <summary>
        /// A nullable decimal stored as given. This class neither limits its range nor applies it
        /// to any price.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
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
                    ReportPropertyChanging("PackageDiscountPercentage");
                    _PackageDiscountPercentage = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PackageDiscountPercentage");
                }
            }
        }
        private Nullable<global::System.Decimal> _PackageDiscountPercentage;

        #endregion

        #region Navigation Properties

        /// <summary>
        /// XmlArray names the wrapping element UmbrellaOptions and XmlArrayItem names each entry
        /// ProductOptionItem for the XML serializer. SoapIgnore leaves the collection out of
        /// SOAP-encoded output, while DataMember keeps it for the data contract serializer.
        /// </summary>
        [XmlArray("UmbrellaOptions")]
        [XmlArrayItem(ElementName = "ProductOptionItem", Type = typeof(ProductOptionItem))]
        [SoapIgnore()]
        [DataMember]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductRelatedDetailsUmbrellaOptionsToProductOptionItem", "ProductOptionItem")]
        public EntityCollection<ProductOptionItem> UmbrellaOptions
        {
            get
            {
                // Asks the RelationshipManager for the collection on the named relationship and
                // target role. The strings must match the EdmRelationshipNavigationProperty
                // attribute above, and repeated reads return the collection the manager holds
                // rather than a new copy.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductOptionItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsUmbrellaOptionsToProductOptionItem", "ProductOptionItem");
            }
            set
            {
                // Null is ignored, so assigning null neither clears nor detaches the collection;
                // clearing has to go through the collection's own Clear or Remove.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductOptionItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsUmbrellaOptionsToProductOptionItem", "ProductOptionItem", value);
                }
            }
        }

        /// <summary>
        /// Same pattern for ProductOptionSetup on a relationship of its own, so these entries are
        /// kept apart from UmbrellaOptions even though both concern umbrella options.
        /// </summary>
        [XmlArray("UmbrellaOptionsMapping")]
        [XmlArrayItem(ElementName = "ProductOptionSetup", Type = typeof(ProductOptionSetup))]
        [SoapIgnore()]
        [DataMember]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductRelatedDetailsUmbrellaOptionsMappingToProductOptionSetup", "ProductOptionSetup")]
        public EntityCollection<ProductOptionSetup> UmbrellaOptionsMapping
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ProductOptionSetup>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsUmbrellaOptionsMappingToProductOptionSetup", "ProductOptionSetup");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ProductOptionSetup>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsUmbrellaOptionsMappingToProductOptionSetup", "ProductOptionSetup", value);
                }
            }
        }

        /// <summary>
        /// The three PriceItem collections share an item type and an XML item name but each uses
        /// its own relationship. An item added to one appears only in that one.
        /// </summary>
        [XmlArray("RelatedListPriceOptions")]
        [XmlArrayItem(ElementName = "PriceItem", Type = typeof(PriceItem))]
        [SoapIgnore()]
        [DataMember]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductRelatedDetailsRelatedListPriceOptionsToPriceItem", "PriceItem")]
        public EntityCollection<PriceItem> RelatedListPriceOptions
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsRelatedListPriceOptionsToPriceItem", "PriceItem");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsRelatedListPriceOptionsToPriceItem", "PriceItem", value);
                }
            }
        }

        /// <summary>
        /// Member-tier counterpart of RelatedListPriceOptions, wired to its own relationship name
        /// and serialized under its own wrapping element.
        /// </summary>
        [XmlArray("RelatedMemberPriceOptions")]
        [XmlArrayItem(ElementName = "PriceItem", Type = typeof(PriceItem))]
        [SoapIgnore()]
        [DataMember]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductRelatedDetailsRelatedMemberPriceOptionsToPriceItem", "PriceItem")]
        public EntityCollection<PriceItem> RelatedMemberPriceOptions
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsRelatedMemberPriceOptionsToPriceItem", "PriceItem");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsRelatedMemberPriceOptionsToPriceItem", "PriceItem", value);
                }
            }
        }

        /// <summary>
        /// Third PriceItem collection. Its relationship string differs from the other two only in
        /// the tier name, so copying one of these blocks needs every string updated.
        /// </summary>
        [XmlArray("RelatedYourPriceOptions")]
        [XmlArrayItem(ElementName = "PriceItem", Type = typeof(PriceItem))]
        [SoapIgnore()]
        [DataMember]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductRelatedDetailsRelatedYourPriceOptionsToPriceItem", "PriceItem")]
        public EntityCollection<PriceItem> RelatedYourPriceOptions
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsRelatedYourPriceOptionsToPriceItem", "PriceItem");
            }
            set
            {
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<PriceItem>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelatedDetailsRelatedYourPriceOptionsToPriceItem", "PriceItem", value);
                }
            }
        }

        /// <summary>
        /// XmlIgnore leaves this single reference out of XML output, unlike the collections above.
        /// DataMember still includes it for the data contract serializer.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMember]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ProductRelationProductDetailsToProductRelatedDetails", "ProductRelation")]
        public ProductRelation ProductDetails
        {
            get
            {
                // Returns the Value of the related reference, which is null when no
                // ProductRelation is related or it has not been loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelation>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelationProductDetailsToProductRelatedDetails", "ProductRelation").Value;
            }
            // Assigning to Value replaces the relationship, and assigning null removes it. The
            // reference setter below, by contrast, ignores null.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelation>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelationProductDetailsToProductRelatedDetails", "ProductRelation").Value = value;
            }
        }
        /// <summary>
        /// Browsable(false) hides the reference object from design-time property lists. It exposes
        /// the EntityReference itself, which is used to load the related ProductRelation or read
        /// its key without touching ProductDetails.
        /// </summary>
        [Browsable(false)]
        [DataMember]
        public EntityReference<ProductRelation> ProductDetailsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ProductRelation>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelationProductDetailsToProductRelatedDetails", "ProductRelation");
            }
            set
            {
                // As with the collections, null is skipped, so this setter can install a reference
                // object but never remove one.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ProductRelation>("Milerel.DataServices.EF.Model.Base.DataModel.ProductRelationProductDetailsToProductRelatedDetails", "ProductRelation", value);
                }
            }
        }

        #endregion
    }
}

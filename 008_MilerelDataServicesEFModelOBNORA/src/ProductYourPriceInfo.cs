/*
 * Defines an Entity Framework entity that carries one product's pricing in three parallel groups,
 * Your, List and Mem. Each group holds a price, that price in base currency, a comparison price,
 * and rate-structure, rate-code and currency strings. ProductId is the only entity key, and every
 * other property is nullable. Each setter follows one pattern: it skips an unchanged value,
 * reports the change as starting, stores through StructuralObject.SetValidValue, then reports it
 * finished, so change tracking through the inherited methods sees old and new values in order.
 * Instances come from the CreateProductYourPriceInfo factory, which fills every property through
 * those setters, or from the parameterless constructor.
 */
using System;
using Milerel.DataServices.Common.Interfaces;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// Serializable covers the private backing fields for formatter-based serialization.
    /// DataContract with IsReference=true makes the DataContractSerializer write object identities,
    /// so an instance reached twice is written once and restored as one object. Only members marked
    /// DataMember take part in that contract, and here that is every property.
    /// </summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ProductYourPriceInfo")]
    [DataContract(IsReference=true)]
    public class ProductYourPriceInfo : BusinessEntity
    {
        /// <summary>
        /// Builds a populated instance by assigning each argument through its public setter, so the
        /// same equality guard and change notifications run as for later edits. The price
        /// parameters are plain decimal and convert implicitly to decimal?, so this factory cannot
        /// leave a price null. For a null price, use the parameterless constructor and set only the
        /// wanted properties. String parameters pass through and may be null. The three groups
        /// share one nine-field shape in the same order, so two swapped arguments of matching type
        /// still compile.
        /// </summary>
        public static ProductYourPriceInfo CreateProductYourPriceInfo(long ProductId, decimal YourPrice, decimal YourPriceInBaseCurrency, decimal YourComparisonPrice, string YourRateStructure, string YourRateCode, string YourRateCodeDescr, string YourCurrencyCode, string YourCurrencySymbol, string YourPkRateStructures, decimal ListPrice, decimal ListPriceInBaseCurrency, decimal ListComparisonPrice, string ListRateStructure, string ListRateCode, string ListRateCodeDescr, string ListCurrencyCode, string ListCurrencySymbol, string ListPkRateStructures, decimal MemPrice, decimal MemPriceInBaseCurrency, decimal MemComparisonPrice, string MemRateStructure, string MemRateCode, string MemRateCodeDescr, string MemCurrencyCode, string MemCurrencySymbol, string MemPkRateStructures)
        {
            // A new instance starts with ProductId 0 and every other field null, and the setter
            // guards in the assignments below compare against those defaults.
            ProductYourPriceInfo productYourPriceInfo = new ProductYourPriceInfo();
            // With a ProductId of 0 the guard finds it equal to the stored 0, so no change is
            // reported. Any other value passes the guard and is stored.
            productYourPriceInfo.ProductId = ProductId;
            // The decimal argument lifts to decimal?, and comparing it with the stored null yields
            // not-equal even for 0m. So every price assignment here stores its value and raises
            // notifications.
            productYourPriceInfo.YourPrice = YourPrice;
            productYourPriceInfo.YourPriceInBaseCurrency = YourPriceInBaseCurrency;
            productYourPriceInfo.YourComparisonPrice = YourComparisonPrice;
            // A null argument equals the stored null and the setter does nothing, while any
            // non-null string is stored.
            productYourPriceInfo.YourRateStructure = YourRateStructure;
            productYourPriceInfo.YourRateCode = YourRateCode;
            productYourPriceInfo.YourRateCodeDescr = YourRateCodeDescr;
            productYourPriceInfo.YourCurrencyCode = YourCurrencyCode;
            productYourPriceInfo.YourCurrencySymbol = YourCurrencySymbol;
            productYourPriceInfo.YourPkRateStructures = YourPkRateStructures;
            productYourPriceInfo.ListPrice = ListPrice;
            productYourPriceInfo.ListPriceInBaseCurrency = ListPriceInBaseCurrency;
            productYourPriceInfo.ListComparisonPrice = ListComparisonPrice;
            productYourPriceInfo.ListRateStructure = ListRateStructure;
            productYourPriceInfo.ListRateCode = ListRateCode;
            productYourPriceInfo.ListRateCodeDescr = ListRateCodeDescr;
            productYourPriceInfo.ListCurrencyCode = ListCurrencyCode;
            productYourPriceInfo.ListCurrencySymbol = ListCurrencySymbol;
            productYourPriceInfo.ListPkRateStructures = ListPkRateStructures;
            productYourPriceInfo.MemPrice = MemPrice;
            productYourPriceInfo.MemPriceInBaseCurrency = MemPriceInBaseCurrency;
            productYourPriceInfo.MemComparisonPrice = MemComparisonPrice;
            productYourPriceInfo.MemRateStructure = MemRateStructure;
            productYourPriceInfo.MemRateCode = MemRateCode;
            productYourPriceInfo.MemRateCodeDescr = MemRateCodeDescr;
            productYourPriceInfo.MemCurrencyCode = MemCurrencyCode;
            productYourPriceInfo.MemCurrencySymbol = MemCurrencySymbol;
            productYourPriceInfo.MemPkRateStructures = MemPkRateStructures;
            // The instance is returned without being added to any context here.
            return productYourPriceInfo;
        }
        /// <summary>
        /// Backing field for the entity key. As a non-nullable long it holds 0 until assigned.
        /// </summary>
        private long _ProductId;
        /// <summary>
        /// EntityKeyProperty=true makes ProductId the identity Entity Framework uses to match this
        /// object to its row, so two instances tracked in one context must not share a value.
        /// IsNullable=false matches the non-nullable long type.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public long ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // Reassigning the current id reports nothing, so the property is not flagged as
                // modified for a no-op write.
                if (_ProductId != value)
                {
                    // The change must be reported before the field is written so the tracker can
                    // capture the old value. This string has to match the property name exactly,
                    // so renaming the property means changing the literal too.
                    ReportPropertyChanging("ProductId");
                    // For a value type SetValidValue returns the value as given, so 0 and negative
                    // ids are stored without any range check.
                    _ProductId = StructuralObject.SetValidValue(value);
                    // Raised after the write, so anything reacting to the notification reads the
                    // new value.
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        /// <summary>
        /// Nullable, so a missing price stays distinct from a price of 0.
        /// </summary>
        private global::System.Nullable<decimal> _YourPrice;
        /// <summary>
        /// IsNullable=true lets the mapped column hold null, matching the decimal? type.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<decimal> YourPrice
        {
            get
            {
                return _YourPrice;
            }
            set
            {
                // Lifted decimal? comparison treats null against null as equal and skips the
                // update, and null against any number as different. Decimal equality ignores
                // scale: with 1.0m stored, assigning 1.00m counts as no change, and the stored
                // value keeps one decimal place.
                if (_YourPrice != value)
                {
                    ReportPropertyChanging("YourPrice");
                    // SetValidValue on a nullable decimal returns the value as given, null
                    // included.
                    _YourPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPrice");
                }
            }
        }
        /// <summary>
        /// Set independently of YourPrice. No code here derives one from the other, so whatever
        /// assigns them must keep the two consistent.
        /// </summary>
        private global::System.Nullable<decimal> _YourPriceInBaseCurrency;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<decimal> YourPriceInBaseCurrency
        {
            get
            {
                return _YourPriceInBaseCurrency;
            }
            set
            {
                if (_YourPriceInBaseCurrency != value)
                {
                    ReportPropertyChanging("YourPriceInBaseCurrency");
                    _YourPriceInBaseCurrency = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourPriceInBaseCurrency");
                }
            }
        }
        /// <summary>
        /// Another independent nullable price with no range check, so a negative value is stored as
        /// given.
        /// </summary>
        private global::System.Nullable<decimal> _YourComparisonPrice;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<decimal> YourComparisonPrice
        {
            get
            {
                return _YourComparisonPrice;
            }
            set
            {
                if (_YourComparisonPrice != value)
                {
                    ReportPropertyChanging("YourComparisonPrice");
                    _YourComparisonPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("YourComparisonPrice");
                }
            }
        }
        /// <summary>
        /// Reference-typed backing field, where null is the unset state without any Nullable
        /// wrapper.
        /// </summary>
        private string _YourRateStructure;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string YourRateStructure
        {
            get
            {
                return _YourRateStructure;
            }
            set
            {
                // String != compares contents ordinally, not references, so an equal but distinct
                // string instance raises no notification. A difference only in letter case does
                // count as a change.
                if (_YourRateStructure != value)
                {
                    ReportPropertyChanging("YourRateStructure");
                    // The second argument true tells SetValidValue that null is allowed, matching
                    // IsNullable=true above. Passing false would make it throw on null.
                    _YourRateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourRateStructure");
                }
            }
        }
        private string _YourRateCode;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string YourRateCode
        {
            get
            {
                return _YourRateCode;
            }
            set
            {
                if (_YourRateCode != value)
                {
                    ReportPropertyChanging("YourRateCode");
                    _YourRateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourRateCode");
                }
            }
        }
        /// <summary>
        /// Stored separately from YourRateCode, so setting one never updates the other.
        /// </summary>
        private string _YourRateCodeDescr;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string YourRateCodeDescr
        {
            get
            {
                return _YourRateCodeDescr;
            }
            set
            {
                if (_YourRateCodeDescr != value)
                {
                    ReportPropertyChanging("YourRateCodeDescr");
                    _YourRateCodeDescr = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourRateCodeDescr");
                }
            }
        }
        private string _YourCurrencyCode;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string YourCurrencyCode
        {
            get
            {
                return _YourCurrencyCode;
            }
            set
            {
                if (_YourCurrencyCode != value)
                {
                    ReportPropertyChanging("YourCurrencyCode");
                    _YourCurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourCurrencyCode");
                }
            }
        }
        /// <summary>
        /// Held alongside YourCurrencyCode, with no link between the two enforced here.
        /// </summary>
        private string _YourCurrencySymbol;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string YourCurrencySymbol
        {
            get
            {
                return _YourCurrencySymbol;
            }
            set
            {
                if (_YourCurrencySymbol != value)
                {
                    ReportPropertyChanging("YourCurrencySymbol");
                    _YourCurrencySymbol = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourCurrencySymbol");
                }
            }
        }
        /// <summary>
        /// A plain string like the rest, and nothing here parses or checks its content.
        /// </summary>
        private string _YourPkRateStructures;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string YourPkRateStructures
        {
            get
            {
                return _YourPkRateStructures;
            }
            set
            {
                if (_YourPkRateStructures != value)
                {
                    ReportPropertyChanging("YourPkRateStructures");
                    _YourPkRateStructures = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("YourPkRateStructures");
                }
            }
        }
        /// <summary>
        /// First property of the List group. The group repeats the Your group's nine properties
        /// field for field with the same setter logic, so a change to that pattern must be made in
        /// all three groups.
        /// </summary>
        private global::System.Nullable<decimal> _ListPrice;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<decimal> ListPrice
        {
            get
            {
                return _ListPrice;
            }
            set
            {
                if (_ListPrice != value)
                {
                    // Each property reports under its own literal name. A setter copied from
                    // another group with this literal left unchanged would report changes against
                    // the wrong property.
                    ReportPropertyChanging("ListPrice");
                    _ListPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListPrice");
                }
            }
        }
        /// <summary>
        /// Like its Your counterpart, this is not computed from ListPrice, and both are stored as
        /// given.
        /// </summary>
        private global::System.Nullable<decimal> _ListPriceInBaseCurrency;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<decimal> ListPriceInBaseCurrency
        {
            get
            {
                return _ListPriceInBaseCurrency;
            }
            set
            {
                if (_ListPriceInBaseCurrency != value)
                {
                    ReportPropertyChanging("ListPriceInBaseCurrency");
                    _ListPriceInBaseCurrency = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListPriceInBaseCurrency");
                }
            }
        }
        /// <summary>
        /// Nullable like the other prices. A null here and a null ListPrice are independent states.
        /// </summary>
        private global::System.Nullable<decimal> _ListComparisonPrice;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<decimal> ListComparisonPrice
        {
            get
            {
                return _ListComparisonPrice;
            }
            set
            {
                if (_ListComparisonPrice != value)
                {
                    ReportPropertyChanging("ListComparisonPrice");
                    _ListComparisonPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ListComparisonPrice");
                }
            }
        }
        private string _ListRateStructure;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string ListRateStructure
        {
            get
            {
                return _ListRateStructure;
            }
            set
            {
                if (_ListRateStructure != value)
                {
                    ReportPropertyChanging("ListRateStructure");
                    _ListRateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ListRateStructure");
                }
            }
        }
        /// <summary>
        /// Compared ordinally like the other strings, so a code that differs only in case is stored
        /// as a change.
        /// </summary>
        private string _ListRateCode;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string ListRateCode
        {
            get
            {
                return _ListRateCode;
            }
            set
            {
                if (_ListRateCode != value)
                {
                    ReportPropertyChanging("ListRateCode");
                    _ListRateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ListRateCode");
                }
            }
        }
        private string _ListRateCodeDescr;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string ListRateCodeDescr
        {
            get
            {
                return _ListRateCodeDescr;
            }
            set
            {
                if (_ListRateCodeDescr != value)
                {
                    ReportPropertyChanging("ListRateCodeDescr");
                    _ListRateCodeDescr = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ListRateCodeDescr");
                }
            }
        }
        /// <summary>
        /// Accepts any string or null, and no check ties this code to ListCurrencySymbol.
        /// </summary>
        private string _ListCurrencyCode;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string ListCurrencyCode
        {
            get
            {
                return _ListCurrencyCode;
            }
            set
            {
                if (_ListCurrencyCode != value)
                {
                    ReportPropertyChanging("ListCurrencyCode");
                    _ListCurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ListCurrencyCode");
                }
            }
        }
        private string _ListCurrencySymbol;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string ListCurrencySymbol
        {
            get
            {
                return _ListCurrencySymbol;
            }
            set
            {
                if (_ListCurrencySymbol != value)
                {
                    ReportPropertyChanging("ListCurrencySymbol");
                    _ListCurrencySymbol = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ListCurrencySymbol");
                }
            }
        }
        private string _ListPkRateStructures;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string ListPkRateStructures
        {
            get
            {
                return _ListPkRateStructures;
            }
            set
            {
                if (_ListPkRateStructures != value)
                {
                    ReportPropertyChanging("ListPkRateStructures");
                    _ListPkRateStructures = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ListPkRateStructures");
                }
            }
        }
        /// <summary>
        /// First property of the Mem group, the third copy of the same nine-property shape, filled
        /// from the last nine factory arguments.
        /// </summary>
        private global::System.Nullable<decimal> _MemPrice;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<decimal> MemPrice
        {
            get
            {
                return _MemPrice;
            }
            set
            {
                // The same lifted comparison as the other prices applies: with 2.50m stored,
                // assigning 2.5m is treated as unchanged.
                if (_MemPrice != value)
                {
                    ReportPropertyChanging("MemPrice");
                    _MemPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemPrice");
                }
            }
        }
        /// <summary>
        /// Independent of MemPrice, with nothing here converting between the two.
        /// </summary>
        private global::System.Nullable<decimal> _MemPriceInBaseCurrency;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<decimal> MemPriceInBaseCurrency
        {
            get
            {
                return _MemPriceInBaseCurrency;
            }
            set
            {
                if (_MemPriceInBaseCurrency != value)
                {
                    ReportPropertyChanging("MemPriceInBaseCurrency");
                    _MemPriceInBaseCurrency = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemPriceInBaseCurrency");
                }
            }
        }
        /// <summary>
        /// Last of the three nullable prices in the Mem group. It is not validated against
        /// MemPrice.
        /// </summary>
        private global::System.Nullable<decimal> _MemComparisonPrice;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<decimal> MemComparisonPrice
        {
            get
            {
                return _MemComparisonPrice;
            }
            set
            {
                if (_MemComparisonPrice != value)
                {
                    ReportPropertyChanging("MemComparisonPrice");
                    _MemComparisonPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MemComparisonPrice");
                }
            }
        }
        private string _MemRateStructure;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string MemRateStructure
        {
            get
            {
                return _MemRateStructure;
            }
            set
            {
                if (_MemRateStructure != value)
                {
                    ReportPropertyChanging("MemRateStructure");
                    _MemRateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MemRateStructure");
                }
            }
        }
        private string _MemRateCode;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string MemRateCode
        {
            get
            {
                return _MemRateCode;
            }
            set
            {
                if (_MemRateCode != value)
                {
                    ReportPropertyChanging("MemRateCode");
                    _MemRateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MemRateCode");
                }
            }
        }
        private string _MemRateCodeDescr;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string MemRateCodeDescr
        {
            get
            {
                return _MemRateCodeDescr;
            }
            set
            {
                if (_MemRateCodeDescr != value)
                {
                    ReportPropertyChanging("MemRateCodeDescr");
                    _MemRateCodeDescr = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MemRateCodeDescr");
                }
            }
        }
        /// <summary>
        /// A null or text value is stored as given, with the true flag on SetValidValue letting
        /// null through.
        /// </summary>
        private string _MemCurrencyCode;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string MemCurrencyCode
        {
            get
            {
                return _MemCurrencyCode;
            }
            set
            {
                if (_MemCurrencyCode != value)
                {
                    ReportPropertyChanging("MemCurrencyCode");
                    _MemCurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MemCurrencyCode");
                }
            }
        }
        /// <summary>
        /// Held separately from MemCurrencyCode, so the two can disagree unless callers keep them
        /// aligned.
        /// </summary>
        private string _MemCurrencySymbol;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string MemCurrencySymbol
        {
            get
            {
                return _MemCurrencySymbol;
            }
            set
            {
                if (_MemCurrencySymbol != value)
                {
                    ReportPropertyChanging("MemCurrencySymbol");
                    _MemCurrencySymbol = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MemCurrencySymbol");
                }
            }
        }
        /// <summary>
        /// Last property and also the last factory parameter. Adding a property means extending the
        /// factory's signature and assignments as well as adding a field, attribute and setter
        /// here.
        /// </summary>
        private string _MemPkRateStructures;
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string MemPkRateStructures
        {
            get
            {
                return _MemPkRateStructures;
            }
            set
            {
                if (_MemPkRateStructures != value)
                {
                    ReportPropertyChanging("MemPkRateStructures");
                    _MemPkRateStructures = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MemPkRateStructures");
                }
            }
        }
        /// <summary>
        /// Entity Framework uses this parameterless constructor when it materializes query results.
        /// It sets nothing, so the key is 0 and every other property null until assigned. Leaving
        /// the class with only constructors that take parameters would remove the one
        /// materialization needs.
        /// </summary>
        public ProductYourPriceInfo()
        {
        }
    }
}

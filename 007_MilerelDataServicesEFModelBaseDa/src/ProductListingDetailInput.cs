/*
 * Holds one row keyed by InternalKey as an Entity Framework entity. The row also carries a
 * required int ProductId that is not part of the key, along with nullable columns for a navigation
 * key, customer identifiers, a currency code and a rate-structures string.
 * CreateProductListingDetailInput fills a new instance through the setters. Each setter skips
 * values equal to the stored one, reports the change before and after the store, and passes the
 * value through StructuralObject.SetValidValue, which throws on null only for the key. Binary and
 * data-contract serialization both apply to the class.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="ProductListingDetailInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public class ProductListingDetailInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// The only entity key and the only string that rejects null; the other strings accept
        /// null.
        /// </summary>
        private string _InternalKey;
        private string _NavigationKey;
        /// <summary>
        /// An int here and not a key, unlike the long key column of the same name on ProductFile; a
        /// value above int.MaxValue cannot be held.
        /// </summary>
        private int _ProductId;
        private string _MasterCustomerID;
        /// <summary>
        /// A nullable short; the factory passes a plain short, so a constructed instance always has
        /// a number, limited to -32768 through 32767.
        /// </summary>
        private global::System.Nullable<short> _SubCustomerID;
        private string _CurrencyCode;
        private string _RateStructures;
        /// <summary>
        /// Create a new ProductListingDetailInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="RateStructures">Initial value of the RateStructures property.</param>
        public static ProductListingDetailInput CreateProductListingDetailInput(string InternalKey, string NavigationKey, int ProductId, string MasterCustomerID, short SubCustomerID, string CurrencyCode, string RateStructures)
        {
            // Because each assignment goes through a setter, arguments equal to the defaults are
            // skipped. A ProductId of 0 and a null string leave their fields as they are and raise
            // no reports. A null InternalKey therefore never reaches the non-null check, and the
            // instance is created with a null key.
            ProductListingDetailInput productListingDetailInput = new ProductListingDetailInput();
            productListingDetailInput.InternalKey = InternalKey;
            productListingDetailInput.NavigationKey = NavigationKey;
            productListingDetailInput.ProductId = ProductId;
            productListingDetailInput.MasterCustomerID = MasterCustomerID;
            productListingDetailInput.SubCustomerID = SubCustomerID;
            productListingDetailInput.CurrencyCode = CurrencyCode;
            productListingDetailInput.RateStructures = RateStructures;
            return productListingDetailInput;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // An ordinal comparison; re-assigning the same key returns without any report.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // false makes null invalid, so a change from a non-null key to null throws a
                    // ConstraintException after the changing report and before the store.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public int ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // An int cannot be null, so the only way to skip the report is to assign the
                // current number; on a fresh instance, 0 is such a value.
                if (_ProductId != value)
                {
                    this.ReportPropertyChanging("ProductId");
                    // SetValidValue returns an int unchanged; the column is required only in the
                    // sense that it can never be null.
                    _ProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ProductId");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string MasterCustomerID
        {
            get
            {
                return _MasterCustomerID;
            }
            set
            {
                if (_MasterCustomerID != value)
                {
                    this.ReportPropertyChanging("MasterCustomerID");
                    _MasterCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<short> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // Lifted comparison: a fresh instance holds null, so even a SubCustomerID of 0
                // from the factory is a change and is reported.
                if (_SubCustomerID != value)
                {
                    this.ReportPropertyChanging("SubCustomerID");
                    // Null passes through, so SubCustomerID can be reset to null after
                    // construction.
                    _SubCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                // CurrencyCode is compared ordinally, so "usd" and "USD" count as different values
                // and the switch is reported.
                if (_CurrencyCode != value)
                {
                    this.ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string RateStructures
        {
            get
            {
                return _RateStructures;
            }
            set
            {
                // RateStructures is stored as a single string with no parsing or length check
                // here; null and empty string are distinct.
                if (_RateStructures != value)
                {
                    this.ReportPropertyChanging("RateStructures");
                    _RateStructures = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RateStructures");
                }
            }
        }
    }
}

/*
 * Carries the filter values for a customer donation history lookup: a billing customer pair, an
 * order date range and a product type code, along with InternalKey and NavigationKey. Every
 * property uses the same setter pattern: compare with the backing field, then on a difference
 * report changing, store through SetValidValue and report changed. Only InternalKey is passed to
 * SetValidValue with false; every other string here accepts null. Because the factory routes each
 * argument through its setter, a factory-built instance has non-null BillSubCustomerId,
 * OrderDateFrom and OrderDateTo even though those properties are nullable.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCusDonationHistoryInput")]
    public class GetCusDonationHistoryInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetCusDonationHistoryInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="BillMasterCustomerId">Initial value of the BillMasterCustomerId property.</param>
        /// <param name="BillSubCustomerId">Initial value of the BillSubCustomerId property.</param>
        /// <param name="OrderDateFrom">Initial value of the OrderDateFrom property.</param>
        /// <param name="OrderDateTo">Initial value of the OrderDateTo property.</param>
        /// <param name="ProductTypeCode">Initial value of the ProductTypeCode property.</param>
        public static GetCusDonationHistoryInput CreateGetCusDonationHistoryInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String BillMasterCustomerId, global::System.Int32 BillSubCustomerId, global::System.DateTime OrderDateFrom, global::System.DateTime OrderDateTo, global::System.String ProductTypeCode)
        {
            // The new object starts with every string and nullable property null. So each non-null
            // argument assigned below differs from its field and fires a changing and changed
            // pair, while a null NavigationKey or ProductTypeCode fires none.
            GetCusDonationHistoryInput getCusDonationHistoryInput = new GetCusDonationHistoryInput();
            getCusDonationHistoryInput.InternalKey = InternalKey;
            getCusDonationHistoryInput.NavigationKey = NavigationKey;
            getCusDonationHistoryInput.BillMasterCustomerId = BillMasterCustomerId;
            // The Int32 argument widens to Nullable<Int32>: passing 3 stores 3 with HasValue true,
            // so a caller using this factory cannot leave the billing sub-customer filter empty.
            getCusDonationHistoryInput.BillSubCustomerId = BillSubCustomerId;
            // Both DateTime arguments also convert to Nullable<DateTime>, so both ends of the
            // range hold values after construction, stored exactly in the order the caller passed
            // them.
            getCusDonationHistoryInput.OrderDateFrom = OrderDateFrom;
            getCusDonationHistoryInput.OrderDateTo = OrderDateTo;
            getCusDonationHistoryInput.ProductTypeCode = ProductTypeCode;
            return getCusDonationHistoryInput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// InternalKey is the only property here that is both the entity key and passed to
        /// SetValidValue with false, so it is the one string this entity refuses as null.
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
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// The billing customer id is declared nullable in both the attribute and the SetValidValue
        /// call, so null is a valid stored value for it.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String BillMasterCustomerId
        {
            get
            {
                return _BillMasterCustomerId;
            }
            set
            {
                if (_BillMasterCustomerId != value)
                {
                    ReportPropertyChanging("BillMasterCustomerId");
                    _BillMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillMasterCustomerId");
                }
            }
        }
        private global::System.String _BillMasterCustomerId;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> BillSubCustomerId
        {
            get
            {
                return _BillSubCustomerId;
            }
            set
            {
                // Comparing Nullable<Int32> with != is lifted: null to 5 is a change, 5 to 5 is
                // not, and null to null is not.
                if (_BillSubCustomerId != value)
                {
                    ReportPropertyChanging("BillSubCustomerId");
                    _BillSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillSubCustomerId");
                }
            }
        }
        private Nullable<global::System.Int32> _BillSubCustomerId;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> OrderDateFrom
        {
            get
            {
                return _OrderDateFrom;
            }
            set
            {
                // DateTime equality compares ticks and ignores Kind, so a new value at the same
                // tick count as the stored one but with a different Kind is treated as unchanged
                // and skipped.
                if (_OrderDateFrom != value)
                {
                    ReportPropertyChanging("OrderDateFrom");
                    _OrderDateFrom = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderDateFrom");
                }
            }
        }
        private Nullable<global::System.DateTime> _OrderDateFrom;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> OrderDateTo
        {
            get
            {
                return _OrderDateTo;
            }
            set
            {
                if (_OrderDateTo != value)
                {
                    ReportPropertyChanging("OrderDateTo");
                    _OrderDateTo = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderDateTo");
                }
            }
        }
        private Nullable<global::System.DateTime> _OrderDateTo;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProductTypeCode
        {
            get
            {
                return _ProductTypeCode;
            }
            set
            {
                // With true, SetValidValue returns null or any other string as given, so an empty
                // product type code is stored as empty rather than turned into null.
                if (_ProductTypeCode != value)
                {
                    ReportPropertyChanging("ProductTypeCode");
                    _ProductTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProductTypeCode");
                }
            }
        }
        private global::System.String _ProductTypeCode;

        #endregion

    }
}

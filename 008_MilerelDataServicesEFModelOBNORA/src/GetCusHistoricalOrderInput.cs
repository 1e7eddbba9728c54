/*
 * Carries the parameters for a customer historical order lookup: a customer pair, an optional
 * result limit, a sort key, a currency code and a RateStructures string, plus InternalKey and
 * NavigationKey. All eight values pass through property setters, both when the factory builds the
 * object and when callers assign later. So every store is preceded by an equality check and
 * wrapped in change notifications. Only InternalKey goes to SetValidValue with false, and the
 * other strings go with true. SubCustomerID is a 16-bit integer here, while the other request
 * entities shown use 32-bit sub-customer numbers.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetCusHistoricalOrderInput")]
    public class GetCusHistoricalOrderInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetCusHistoricalOrderInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="TopCount">Initial value of the TopCount property.</param>
        /// <param name="SortBy">Initial value of the SortBy property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="RateStructures">Initial value of the RateStructures property.</param>
        public static GetCusHistoricalOrderInput CreateGetCusHistoricalOrderInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerID, global::System.Int16 SubCustomerID, global::System.Int32 TopCount, global::System.String SortBy, global::System.String CurrencyCode, global::System.String RateStructures)
        {
            // Properties are assigned in parameter order, so a null InternalKey makes
            // SetValidValue throw on the next line and nothing after it is set.
            GetCusHistoricalOrderInput getCusHistoricalOrderInput = new GetCusHistoricalOrderInput();
            getCusHistoricalOrderInput.InternalKey = InternalKey;
            getCusHistoricalOrderInput.NavigationKey = NavigationKey;
            getCusHistoricalOrderInput.MasterCustomerID = MasterCustomerID;
            // SubCustomerID takes an Int16, so a caller holding an Int32 must narrow it first. An
            // unchecked cast of 40000, which is outside -32768 to 32767, yields 40000 - 65536 =
            // -25536.
            getCusHistoricalOrderInput.SubCustomerID = SubCustomerID;
            // TopCount is nullable, but the factory's Int32 argument always gives it a value.
            // Passing 0 stores 0 rather than null, and it reports a change because the field
            // starts null.
            getCusHistoricalOrderInput.TopCount = TopCount;
            getCusHistoricalOrderInput.SortBy = SortBy;
            getCusHistoricalOrderInput.CurrencyCode = CurrencyCode;
            getCusHistoricalOrderInput.RateStructures = RateStructures;
            return getCusHistoricalOrderInput;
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
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerID
        {
            get
            {
                return _MasterCustomerID;
            }
            set
            {
                if (_MasterCustomerID != value)
                {
                    ReportPropertyChanging("MasterCustomerID");
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private global::System.String _MasterCustomerID;
    
        /// <summary>
        /// SubCustomerID is declared non-nullable and typed as a plain Int16, so it holds 0 until
        /// assigned and can never be null.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int16 SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    // SetValidValue on an Int16 only returns the value, so the type alone bounds
                    // the range.
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private global::System.Int16 _SubCustomerID;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> TopCount
        {
            get
            {
                return _TopCount;
            }
            set
            {
                // Going from null to 0 counts as a change because a null Nullable<Int32> is
                // unequal to every value, while 0 to 0 is skipped.
                if (_TopCount != value)
                {
                    ReportPropertyChanging("TopCount");
                    _TopCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TopCount");
                }
            }
        }
        private Nullable<global::System.Int32> _TopCount;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String SortBy
        {
            get
            {
                return _SortBy;
            }
            set
            {
                if (_SortBy != value)
                {
                    ReportPropertyChanging("SortBy");
                    // SortBy is held as free text: the setter accepts any string different from
                    // the current one, with no list of allowed keys in this class.
                    _SortBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SortBy");
                }
            }
        }
        private global::System.String _SortBy;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                if (_CurrencyCode != value)
                {
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String RateStructures
        {
            get
            {
                return _RateStructures;
            }
            set
            {
                if (_RateStructures != value)
                {
                    ReportPropertyChanging("RateStructures");
                    // RateStructures is stored as one string exactly as given, with no splitting
                    // or validation in this class.
                    _RateStructures = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructures");
                }
            }
        }
        private global::System.String _RateStructures;

        #endregion

    }
}

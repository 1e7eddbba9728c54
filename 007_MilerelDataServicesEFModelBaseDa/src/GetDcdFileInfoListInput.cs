/*
 * Search request for file records filtered by ship-to customer, a keyword or order number, and an
 * order-date range, modeled as a keyed EF entity. Values flow in through the factory or the
 * setters. Each setter compares, reports the change, stores the value through
 * StructuralObject.SetValidValue and reports again. The date bounds are nullable, so a caller
 * using the default constructor can leave either end of the range open. The factory, however,
 * always fills both.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    [DataContract(IsReference=true)]
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetDcdFileInfoListInput")]
    public class GetDcdFileInfoListInput : BusinessEntity
    {
        /// <summary>
        /// Requires both dates as non-nullable DateTime. Because the nullable fields start null,
        /// the factory always stores both bounds; the only way to leave a bound null is to
        /// construct the object directly or set it to null afterwards.
        /// </summary>
        public static GetDcdFileInfoListInput CreateGetDcdFileInfoListInput(string InternalKey, string NavigationKey, string ShipMasterCustomerId, global::System.Int32 ShipSubCustomerId, string KeywordOrOrderNumber, global::System.DateTime OrderDateFrom, global::System.DateTime OrderDateTo)
        {
            GetDcdFileInfoListInput getDcdFileInfoListInput = new GetDcdFileInfoListInput();
            getDcdFileInfoListInput.InternalKey = InternalKey;
            getDcdFileInfoListInput.NavigationKey = NavigationKey;
            getDcdFileInfoListInput.ShipMasterCustomerId = ShipMasterCustomerId;
            // ShipSubCustomerId is a plain Int32 whose field starts at 0, so passing 0 matches the
            // field and raises no notifications.
            getDcdFileInfoListInput.ShipSubCustomerId = ShipSubCustomerId;
            getDcdFileInfoListInput.KeywordOrOrderNumber = KeywordOrOrderNumber;
            // Dates are stored as passed. For example, From = 2 March and To = 1 March are both
            // accepted, because nothing here checks their order or applies a time of day.
            getDcdFileInfoListInput.OrderDateFrom = OrderDateFrom;
            getDcdFileInfoListInput.OrderDateTo = OrderDateTo;
            return getDcdFileInfoListInput;
        }
        #region Primitive Properties
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey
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
        private string _InternalKey;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public string ShipMasterCustomerId
        {
            get
            {
                return _ShipMasterCustomerId;
            }
            set
            {
                if (_ShipMasterCustomerId != value)
                {
                    ReportPropertyChanging("ShipMasterCustomerId");
                    _ShipMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerId");
                }
            }
        }
        private string _ShipMasterCustomerId;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 ShipSubCustomerId
        {
            get
            {
                return _ShipSubCustomerId;
            }
            set
            {
                if (_ShipSubCustomerId != value)
                {
                    ReportPropertyChanging("ShipSubCustomerId");
                    _ShipSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerId");
                }
            }
        }
        private global::System.Int32 _ShipSubCustomerId;
    
        /// <summary>
        /// Holds either a keyword or an order number in one string. Null is accepted, and no
        /// parsing happens in this class.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string KeywordOrOrderNumber
        {
            get
            {
                return _KeywordOrOrderNumber;
            }
            set
            {
                if (_KeywordOrOrderNumber != value)
                {
                    ReportPropertyChanging("KeywordOrOrderNumber");
                    _KeywordOrOrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("KeywordOrOrderNumber");
                }
            }
        }
        private string _KeywordOrOrderNumber;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.DateTime? OrderDateFrom
        {
            get
            {
                return _OrderDateFrom;
            }
            set
            {
                // Nullable DateTime comparison uses DateTime equality, which compares ticks only.
                // A value with the same ticks but a different DateTimeKind counts as equal, so it
                // is not stored and the earlier Kind is kept.
                if (_OrderDateFrom != value)
                {
                    ReportPropertyChanging("OrderDateFrom");
                    _OrderDateFrom = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderDateFrom");
                }
            }
        }
        private global::System.DateTime? _OrderDateFrom;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.DateTime? OrderDateTo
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
                    // The nullable overload stores null as well, which reopens the upper end of
                    // the range.
                    _OrderDateTo = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderDateTo");
                }
            }
        }
        private global::System.DateTime? _OrderDateTo;

        #endregion
    
    }
}

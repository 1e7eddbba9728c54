/*
 * Request object that identifies a single file record by order number, order line, ship-to
 * customer pair and file id, modeled as a keyed EF entity. The factory assigns every value through
 * the setters. Each setter skips equal values, then reports the change around the SetValidValue
 * write. Unlike the review request, the identifying properties are non-nullable Int32 and Int64 or
 * strings, so numeric fields default to 0 rather than null.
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetDcdFileInfoInput")]
    public class GetDcdFileInfoInput : BusinessEntity
    {
        /// <summary>
        /// Assigns all seven values through the setters. For the numeric properties the field
        /// already holds 0, so passing 0 for OrderLineNumber, ShipSubCustomerId or FileId matches
        /// the stored value. No notification fires, yet the result still reads 0.
        /// </summary>
        public static GetDcdFileInfoInput CreateGetDcdFileInfoInput(string InternalKey, string NavigationKey, string OrderNumber, global::System.Int32 OrderLineNumber, string ShipMasterCustomerId, global::System.Int32 ShipSubCustomerId, global::System.Int64 FileId)
        {
            GetDcdFileInfoInput getDcdFileInfoInput = new GetDcdFileInfoInput();
            // Only InternalKey is stored with SetValidValue(value, false), so a null assigned over
            // an existing key raises a ConstraintException. A null passed here on a fresh object
            // is skipped by the inequality test.
            getDcdFileInfoInput.InternalKey = InternalKey;
            getDcdFileInfoInput.NavigationKey = NavigationKey;
            getDcdFileInfoInput.OrderNumber = OrderNumber;
            getDcdFileInfoInput.OrderLineNumber = OrderLineNumber;
            getDcdFileInfoInput.ShipMasterCustomerId = ShipMasterCustomerId;
            getDcdFileInfoInput.ShipSubCustomerId = ShipSubCustomerId;
            getDcdFileInfoInput.FileId = FileId;
            return getDcdFileInfoInput;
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
        public string OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                if (_OrderNumber != value)
                {
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }
        private string _OrderNumber;
    
        /// <summary>
        /// OrderLineNumber cannot hold null, so an unset value and an explicit 0 cannot be told
        /// apart.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // Plain Int32 comparison: setting 3 over 3 does nothing, while 4 over 3 raises
                // both notifications and stores 4.
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        private global::System.Int32 _OrderLineNumber;
    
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
                    // The ship-to customer string is stored as given through the nullable-string
                    // overload.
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
        /// FileId is 64-bit, so values above Int32.MaxValue (2,147,483,647) are kept without
        /// truncation.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 FileId
        {
            get
            {
                return _FileId;
            }
            set
            {
                if (_FileId != value)
                {
                    ReportPropertyChanging("FileId");
                    // The Int64 overload of SetValidValue returns the value as given, so negative
                    // ids are stored too.
                    _FileId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FileId");
                }
            }
        }
        private global::System.Int64 _FileId;

        #endregion
    
    }
}

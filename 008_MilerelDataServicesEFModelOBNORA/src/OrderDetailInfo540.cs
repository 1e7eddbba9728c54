/*
 * Represents one order detail row as an Entity Framework entity with a factory method and six
 * change-tracked scalar properties. Callers either use CreateOrderDetailInfo540 or construct an
 * instance and assign properties. Each setter compares the new value with its backing field,
 * reports the change through the inherited tracking hooks, validates through
 * StructuralObject.SetValidValue, and then reports completion. OrderNumber and OrderLineNumber are
 * mapped as entity key members and declared non-nullable, while the other four columns accept
 * null. The class attributes let the same object go through runtime and data-contract
 * serialization, with object references preserved.
 */
using System;
using System.Data.Objects;
using System.Data.Metadata.Edm;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Common.Interfaces.Service;


namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OrderDetailInfo540")]
    [DataContract(IsReference=true)]
    public class OrderDetailInfo540 : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new OrderDetailInfo540 object.
        /// </summary>
        /// <param name="OrderNumber">Initial value of OrderNumber.</param>
        /// <param name="OrderLineNumber">Initial value of OrderLineNumber.</param>
        /// <param name="ProductCode">Initial value of ProductCode.</param>
        /// <param name="LineStatusCode">Initial value of LineStatusCode.</param>
        /// <param name="LineTotalAmount">Initial value of LineTotalAmount.</param>
        /// <param name="ProductDescription">Initial value of ProductDescription.</param>
        public static OrderDetailInfo540 CreateOrderDetailInfo540(global::System.String OrderNumber, global::System.Int32 OrderLineNumber, global::System.String ProductCode, global::System.String LineStatusCode, global::System.Decimal LineTotalAmount, global::System.String ProductDescription)
        {
            // The new instance starts with null strings, zero for OrderLineNumber and null for
            // LineTotalAmount, so each assignment below only reports a change when its argument
            // differs from that default; passing 0 for OrderLineNumber, for example, skips the
            // setter body entirely.
            OrderDetailInfo540 orderDetailInfo540 = new OrderDetailInfo540();
            // Assignments go through the public setters rather than the fields, so the same
            // validation and change notifications apply as for any later edit. Because
            // _OrderNumber is already null, a null argument here equals the field and never
            // reaches the non-null check in SetValidValue.
            orderDetailInfo540.OrderNumber = OrderNumber;
            orderDetailInfo540.OrderLineNumber = OrderLineNumber;
            orderDetailInfo540.ProductCode = ProductCode;
            orderDetailInfo540.LineStatusCode = LineStatusCode;
            // The Decimal argument widens implicitly to Nullable<Decimal>, so the factory always
            // leaves LineTotalAmount holding a number; a null total has to be assigned afterwards
            // through the property.
            orderDetailInfo540.LineTotalAmount = LineTotalAmount;
            orderDetailInfo540.ProductDescription = ProductDescription;
            return orderDetailInfo540;
        }

        #endregion

        /// <summary>
        /// Backing field for the first of the two key members; together with _OrderLineNumber it
        /// identifies the entity.
        /// </summary>
        private String _OrderNumber;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        public String OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                // The guard skips notification when nothing changes, so reassigning the same text
                // does not mark the property modified; string comparison is ordinal and
                // case-sensitive, so changing "a1" to "A1" counts as a change.
                if (_OrderNumber != value)
                {
                    // Changing is reported before the field is written so the change tracker can
                    // still read the old value, and Changed is reported after the write; the two
                    // calls bracket the assignment in that order in every setter.
                    this.ReportPropertyChanging("OrderNumber");
                    // The false argument makes SetValidValue throw a ConstraintException for null,
                    // enforcing the IsNullable=false mapping on any non-null-to-null assignment.
                    _OrderNumber = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("OrderNumber");
                }
            }
        }

        /// <summary>
        /// Second key member; as an Int32 its default is 0, which the setter guard treats as no
        /// change when 0 is assigned to a fresh instance.
        /// </summary>
        private Int32 _OrderLineNumber;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        public Int32 OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                if (_OrderLineNumber != value)
                {
                    this.ReportPropertyChanging("OrderLineNumber");
                    // For a plain Int32 there is no null to reject, so SetValidValue returns the
                    // value unchanged.
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("OrderLineNumber");
                }
            }
        }

        private String _ProductCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public String ProductCode
        {
            get
            {
                return _ProductCode;
            }
            set
            {
                if (_ProductCode != value)
                {
                    this.ReportPropertyChanging("ProductCode");
                    // Passing true lets null through, matching IsNullable=true on this column;
                    // LineStatusCode and ProductDescription use the same rule.
                    _ProductCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ProductCode");
                }
            }
        }

        private String _LineStatusCode;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public String LineStatusCode
        {
            get
            {
                return _LineStatusCode;
            }
            set
            {
                if (_LineStatusCode != value)
                {
                    this.ReportPropertyChanging("LineStatusCode");
                    _LineStatusCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("LineStatusCode");
                }
            }
        }

        /// <summary>
        /// Nullable so a database null can be represented, even though the factory always supplies
        /// a number.
        /// </summary>
        private Nullable<Decimal> _LineTotalAmount;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<Decimal> LineTotalAmount
        {
            get
            {
                return _LineTotalAmount;
            }
            set
            {
                // Lifted comparison: null against null is equal and skips the update, null against
                // 12.50 differs, and 12.5 against 12.50 is equal because decimal equality ignores
                // trailing zeros.
                if (_LineTotalAmount != value)
                {
                    this.ReportPropertyChanging("LineTotalAmount");
                    _LineTotalAmount = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("LineTotalAmount");
                }
            }
        }

        private String _ProductDescription;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public String ProductDescription
        {
            get
            {
                return _ProductDescription;
            }
            set
            {
                if (_ProductDescription != value)
                {
                    this.ReportPropertyChanging("ProductDescription");
                    // Last of the nullable strings; clearing the description to null is accepted
                    // and still raises both notifications.
                    _ProductDescription = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ProductDescription");
                }
            }
        }
    }
}

/*
 * Holds twenty-six columns of an order detail record as an Entity Framework entity: organization
 * and order identifiers, billing and shipping customer fields, amounts, dates, quantity and
 * product fields. Its composite key is made of OrganizationId, OrganizationUnitId, OrderNumber and
 * OrderLineNumber, all non-nullable, and every other property maps a nullable column.
 * CreateOrderDetailInfoView fills all twenty-six properties through their setters. Each setter
 * follows the same sequence: an equality guard, a changing notification, SetValidValue, and then a
 * changed notification. The class carries the same serialization attributes as OrderDetailInfo540,
 * so it can cross data-contract boundaries with references preserved.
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
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="OrderDetailInfoView")]
    [DataContract(IsReference=true)]
    public class OrderDetailInfoView : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new OrderDetailInfoView object.
        /// </summary>
        /// <param name="OrganizationId">Initial value of OrganizationId.</param>
        /// <param name="OrganizationUnitId">Initial value of OrganizationUnitId.</param>
        /// <param name="OrderNumber">Initial value of OrderNumber.</param>
        /// <param name="OrderLineNumber">Initial value of OrderLineNumber.</param>
        /// <param name="ActualTotalAmount">Initial value of ActualTotalAmount.</param>
        /// <param name="BaseTotalAmount">Initial value of BaseTotalAmount.</param>
        /// <param name="Batch">Initial value of Batch.</param>
        /// <param name="BillMasterCustomerId">Initial value of BillMasterCustomerId.</param>
        /// <param name="BillSubCustomerId">Initial value of BillSubCustomerId.</param>
        /// <param name="BillToLabelName">Initial value of BillToLabelName.</param>
        /// <param name="CurrencyCodeString">Initial value of CurrencyCodeString.</param>
        /// <param name="Description">Initial value of Description.</param>
        /// <param name="InvoiceDate">Initial value of InvoiceDate.</param>
        /// <param name="InvoiceNumber">Initial value of InvoiceNumber.</param>
        /// <param name="LineStatusCodeString">Initial value of LineStatusCodeString.</param>
        /// <param name="OrderDate">Initial value of OrderDate.</param>
        /// <param name="OrderQuantity">Initial value of OrderQuantity.</param>
        /// <param name="ParentProduct">Initial value of ParentProduct.</param>
        /// <param name="PayPriority">Initial value of PayPriority.</param>
        /// <param name="ProductCode">Initial value of ProductCode.</param>
        /// <param name="ProductId">Initial value of ProductId.</param>
        /// <param name="ShipMasterCustomerId">Initial value of ShipMasterCustomerId.</param>
        /// <param name="ShipSubCustomerId">Initial value of ShipSubCustomerId.</param>
        /// <param name="ShipToLabelName">Initial value of ShipToLabelName.</param>
        /// <param name="ShortName">Initial value of ShortName.</param>
        /// <param name="Subsystem">Initial value of Subsystem.</param>
        public static OrderDetailInfoView CreateOrderDetailInfoView(global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String OrderNumber, global::System.Decimal OrderLineNumber, global::System.Decimal ActualTotalAmount, global::System.Decimal BaseTotalAmount, global::System.String Batch, global::System.String BillMasterCustomerId, global::System.Int32 BillSubCustomerId, global::System.String BillToLabelName, global::System.String CurrencyCodeString, global::System.String Description, global::System.DateTime InvoiceDate, global::System.String InvoiceNumber, global::System.String LineStatusCodeString, global::System.DateTime OrderDate, global::System.Int64 OrderQuantity, global::System.String ParentProduct, global::System.Decimal PayPriority, global::System.String ProductCode, global::System.Int64 ProductId, global::System.String ShipMasterCustomerId, global::System.Int32 ShipSubCustomerId, global::System.String ShipToLabelName, global::System.String ShortName, global::System.String Subsystem)
        {
            // Every property starts at its type default (null strings, 0 for OrderLineNumber, null
            // for the Nullable members), and the setters compare against that default, so an
            // argument equal to it raises no notifications.
            OrderDetailInfoView orderDetailInfoView = new OrderDetailInfoView();
            // Each setter touches only its own field, so the order of these assignments does not
            // change the result; a null key argument here matches the null field and bypasses the
            // non-null check.
            orderDetailInfoView.OrganizationId = OrganizationId;
            orderDetailInfoView.OrganizationUnitId = OrganizationUnitId;
            orderDetailInfoView.OrderNumber = OrderNumber;
            // OrderLineNumber is Decimal in this type, unlike the Int32 used by
            // OrderDetailInfo540, so an int supplied by a caller converts implicitly to decimal.
            orderDetailInfoView.OrderLineNumber = OrderLineNumber;
            // ActualTotalAmount and BaseTotalAmount arrive as plain Decimal and widen to
            // Nullable<Decimal>, so the factory cannot create them as null; passing 0 stores 0,
            // because the null field and 0 compare as different.
            orderDetailInfoView.ActualTotalAmount = ActualTotalAmount;
            orderDetailInfoView.BaseTotalAmount = BaseTotalAmount;
            orderDetailInfoView.Batch = Batch;
            orderDetailInfoView.BillMasterCustomerId = BillMasterCustomerId;
            // The same widening applies to the Int32 sub-identifiers, the DateTime fields, the
            // Int64 quantity and product id, and PayPriority: none of these can come out of the
            // factory as null.
            orderDetailInfoView.BillSubCustomerId = BillSubCustomerId;
            orderDetailInfoView.BillToLabelName = BillToLabelName;
            orderDetailInfoView.CurrencyCodeString = CurrencyCodeString;
            orderDetailInfoView.Description = Description;
            // A default(DateTime) argument still becomes a stored non-null value, because the
            // backing field starts as null and the guard sees the two as different.
            orderDetailInfoView.InvoiceDate = InvoiceDate;
            orderDetailInfoView.InvoiceNumber = InvoiceNumber;
            orderDetailInfoView.LineStatusCodeString = LineStatusCodeString;
            orderDetailInfoView.OrderDate = OrderDate;
            orderDetailInfoView.OrderQuantity = OrderQuantity;
            orderDetailInfoView.ParentProduct = ParentProduct;
            orderDetailInfoView.PayPriority = PayPriority;
            orderDetailInfoView.ProductCode = ProductCode;
            orderDetailInfoView.ProductId = ProductId;
            orderDetailInfoView.ShipMasterCustomerId = ShipMasterCustomerId;
            orderDetailInfoView.ShipSubCustomerId = ShipSubCustomerId;
            orderDetailInfoView.ShipToLabelName = ShipToLabelName;
            orderDetailInfoView.ShortName = ShortName;
            orderDetailInfoView.Subsystem = Subsystem;
            // The returned object has only been constructed and filled; nothing here adds it to or
            // attaches it to a context.
            return orderDetailInfoView;
        }

        #endregion

        /// <summary>
        /// First of four key members; identity is the combination of all four, so two rows sharing
        /// OrganizationId but differing in OrderLineNumber are distinct entities.
        /// </summary>
        private String _OrganizationId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        public String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                // Ordinal comparison: only a different string, including a difference in case,
                // continues into the notification sequence.
                if (_OrganizationId != value)
                {
                    this.ReportPropertyChanging("OrganizationId");
                    // With false, a null assignment after construction throws ConstraintException,
                    // keeping the key column non-null; OrganizationUnitId and OrderNumber follow
                    // the same rule.
                    _OrganizationId = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("OrganizationId");
                }
            }
        }

        /// <summary>
        /// Second key member, also a non-nullable string validated the same way.
        /// </summary>
        private String _OrganizationUnitId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        public String OrganizationUnitId
        {
            get
            {
                return _OrganizationUnitId;
            }
            set
            {
                if (_OrganizationUnitId != value)
                {
                    this.ReportPropertyChanging("OrganizationUnitId");
                    _OrganizationUnitId = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }

        /// <summary>
        /// Third key member; it uses the same text validation path as the two organization fields.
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
                if (_OrderNumber != value)
                {
                    this.ReportPropertyChanging("OrderNumber");
                    _OrderNumber = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("OrderNumber");
                }
            }
        }

        /// <summary>
        /// Fourth key member, non-nullable by type as well as by mapping, so SetValidValue has no
        /// null to reject.
        /// </summary>
        private Decimal _OrderLineNumber;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        public Decimal OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // Decimal equality ignores trailing zeros, so assigning 3.00 when the field holds
                // 3 skips the update and keeps the stored scale.
                if (_OrderLineNumber != value)
                {
                    this.ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("OrderLineNumber");
                }
            }
        }

        /// <summary>
        /// Nullable so a database null is representable; the factory never yields null here, but
        /// the setter accepts it.
        /// </summary>
        private Nullable<Decimal> _ActualTotalAmount;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<Decimal> ActualTotalAmount
        {
            get
            {
                return _ActualTotalAmount;
            }
            set
            {
                // Lifted comparison on Nullable<Decimal>: null against null is equal and skipped,
                // while null against 0 differs, so clearing a zero amount to null reports a
                // change.
                if (_ActualTotalAmount != value)
                {
                    this.ReportPropertyChanging("ActualTotalAmount");
                    // For nullable value types SetValidValue only returns the value to store, with
                    // no range or null check.
                    _ActualTotalAmount = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ActualTotalAmount");
                }
            }
        }

        /// <summary>
        /// Same nullable decimal handling as ActualTotalAmount; the two amounts are independent,
        /// and nothing in this class keeps them consistent with each other.
        /// </summary>
        private Nullable<Decimal> _BaseTotalAmount;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<Decimal> BaseTotalAmount
        {
            get
            {
                return _BaseTotalAmount;
            }
            set
            {
                if (_BaseTotalAmount != value)
                {
                    this.ReportPropertyChanging("BaseTotalAmount");
                    _BaseTotalAmount = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("BaseTotalAmount");
                }
            }
        }

        /// <summary>
        /// Optional string column; from here on each string property passes true to SetValidValue.
        /// </summary>
        private String _Batch;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public String Batch
        {
            get
            {
                return _Batch;
            }
            set
            {
                if (_Batch != value)
                {
                    this.ReportPropertyChanging("Batch");
                    // True permits null, so the stored value is exactly the value assigned, null
                    // included.
                    _Batch = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Batch");
                }
            }
        }

        /// <summary>
        /// Billing customer identifier held as text; its shipping counterpart further down is
        /// validated the same way.
        /// </summary>
        private String _BillMasterCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public String BillMasterCustomerId
        {
            get
            {
                return _BillMasterCustomerId;
            }
            set
            {
                if (_BillMasterCustomerId != value)
                {
                    this.ReportPropertyChanging("BillMasterCustomerId");
                    _BillMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("BillMasterCustomerId");
                }
            }
        }

        /// <summary>
        /// Nullable&lt;Int32&gt; lets the sub-identifier be absent independently of
        /// BillMasterCustomerId; no rule here ties the two together.
        /// </summary>
        private Nullable<Int32> _BillSubCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<Int32> BillSubCustomerId
        {
            get
            {
                return _BillSubCustomerId;
            }
            set
            {
                // The guard compares lifted ints: 0 and null differ, so setting 0 on a fresh
                // instance stores 0 and notifies.
                if (_BillSubCustomerId != value)
                {
                    this.ReportPropertyChanging("BillSubCustomerId");
                    _BillSubCustomerId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("BillSubCustomerId");
                }
            }
        }

        /// <summary>
        /// The string literal passed to both report calls must match the property's mapped name for
        /// the tracker to locate the member.
        /// </summary>
        private String _BillToLabelName;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public String BillToLabelName
        {
            get
            {
                return _BillToLabelName;
            }
            set
            {
                if (_BillToLabelName != value)
                {
                    this.ReportPropertyChanging("BillToLabelName");
                    _BillToLabelName = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("BillToLabelName");
                }
            }
        }

        /// <summary>
        /// Currency is held as a string, and no format or length is checked before it is stored.
        /// </summary>
        private String _CurrencyCodeString;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public String CurrencyCodeString
        {
            get
            {
                return _CurrencyCodeString;
            }
            set
            {
                if (_CurrencyCodeString != value)
                {
                    this.ReportPropertyChanging("CurrencyCodeString");
                    _CurrencyCodeString = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CurrencyCodeString");
                }
            }
        }

        /// <summary>
        /// Renaming this property requires updating both Report literals as well, since those
        /// strings, not the C# name, identify the member to the tracker.
        /// </summary>
        private String _Description;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public String Description
        {
            get
            {
                return _Description;
            }
            set
            {
                if (_Description != value)
                {
                    this.ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Description");
                }
            }
        }

        /// <summary>
        /// Nullable date, so a missing value stays null rather than defaulting to
        /// DateTime.MinValue.
        /// </summary>
        private Nullable<DateTime> _InvoiceDate;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<DateTime> InvoiceDate
        {
            get
            {
                return _InvoiceDate;
            }
            set
            {
                // DateTime equality compares ticks only, so assigning the same instant with a
                // different DateTimeKind is treated as no change, and the stored Kind stays as it
                // was.
                if (_InvoiceDate != value)
                {
                    this.ReportPropertyChanging("InvoiceDate");
                    _InvoiceDate = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("InvoiceDate");
                }
            }
        }

        /// <summary>
        /// Text column independent of InvoiceDate; either one can be null without the other.
        /// </summary>
        private String _InvoiceNumber;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public String InvoiceNumber
        {
            get
            {
                return _InvoiceNumber;
            }
            set
            {
                if (_InvoiceNumber != value)
                {
                    this.ReportPropertyChanging("InvoiceNumber");
                    _InvoiceNumber = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("InvoiceNumber");
                }
            }
        }

        /// <summary>
        /// Nullable status text stored as LineStatusCodeString; OrderDetailInfo540 has a separate
        /// LineStatusCode member with its own field.
        /// </summary>
        private String _LineStatusCodeString;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public String LineStatusCodeString
        {
            get
            {
                return _LineStatusCodeString;
            }
            set
            {
                if (_LineStatusCodeString != value)
                {
                    this.ReportPropertyChanging("LineStatusCodeString");
                    _LineStatusCodeString = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("LineStatusCodeString");
                }
            }
        }

        /// <summary>
        /// Same nullable date handling as InvoiceDate, including the ticks-only comparison in the
        /// guard.
        /// </summary>
        private Nullable<DateTime> _OrderDate;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<DateTime> OrderDate
        {
            get
            {
                return _OrderDate;
            }
            set
            {
                if (_OrderDate != value)
                {
                    this.ReportPropertyChanging("OrderDate");
                    _OrderDate = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("OrderDate");
                }
            }
        }

        /// <summary>
        /// Quantity is held as Nullable&lt;Int64&gt;; nothing here rejects negative values or zero.
        /// </summary>
        private Nullable<Int64> _OrderQuantity;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<Int64> OrderQuantity
        {
            get
            {
                return _OrderQuantity;
            }
            set
            {
                // Null against 0 differs under the lifted comparison, so the first assignment of 0
                // after construction still notifies.
                if (_OrderQuantity != value)
                {
                    this.ReportPropertyChanging("OrderQuantity");
                    _OrderQuantity = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("OrderQuantity");
                }
            }
        }

        /// <summary>
        /// Plain nullable string; no link to ProductCode or ProductId is enforced in this class.
        /// </summary>
        private String _ParentProduct;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public String ParentProduct
        {
            get
            {
                return _ParentProduct;
            }
            set
            {
                if (_ParentProduct != value)
                {
                    this.ReportPropertyChanging("ParentProduct");
                    _ParentProduct = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ParentProduct");
                }
            }
        }

        /// <summary>
        /// Nullable&lt;Decimal&gt; like the amounts, so the same equality rules apply; for example,
        /// 1 and 1.0 compare equal and skip the update.
        /// </summary>
        private Nullable<Decimal> _PayPriority;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<Decimal> PayPriority
        {
            get
            {
                return _PayPriority;
            }
            set
            {
                if (_PayPriority != value)
                {
                    this.ReportPropertyChanging("PayPriority");
                    _PayPriority = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("PayPriority");
                }
            }
        }

        /// <summary>
        /// Same name as the ProductCode in OrderDetailInfo540, but it is a separate field in a
        /// separate entity type, so changes here do not reach that type.
        /// </summary>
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
                    _ProductCode = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ProductCode");
                }
            }
        }

        /// <summary>
        /// Numeric identifier alongside the textual ProductCode; both are optional and are set
        /// independently.
        /// </summary>
        private Nullable<Int64> _ProductId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<Int64> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // Lifted Int64 comparison; assigning null over a stored id reports a change and
                // clears it.
                if (_ProductId != value)
                {
                    this.ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ProductId");
                }
            }
        }

        /// <summary>
        /// Shipping counterpart of BillMasterCustomerId, with the same nullable-string validation.
        /// </summary>
        private String _ShipMasterCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public String ShipMasterCustomerId
        {
            get
            {
                return _ShipMasterCustomerId;
            }
            set
            {
                if (_ShipMasterCustomerId != value)
                {
                    this.ReportPropertyChanging("ShipMasterCustomerId");
                    _ShipMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ShipMasterCustomerId");
                }
            }
        }

        /// <summary>
        /// The factory always stores a number here, while later assignments through the property
        /// may set null.
        /// </summary>
        private Nullable<Int32> _ShipSubCustomerId;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<Int32> ShipSubCustomerId
        {
            get
            {
                return _ShipSubCustomerId;
            }
            set
            {
                if (_ShipSubCustomerId != value)
                {
                    this.ReportPropertyChanging("ShipSubCustomerId");
                    _ShipSubCustomerId = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ShipSubCustomerId");
                }
            }
        }

        /// <summary>
        /// Label text handled exactly like BillToLabelName.
        /// </summary>
        private String _ShipToLabelName;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public String ShipToLabelName
        {
            get
            {
                return _ShipToLabelName;
            }
            set
            {
                if (_ShipToLabelName != value)
                {
                    this.ReportPropertyChanging("ShipToLabelName");
                    _ShipToLabelName = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ShipToLabelName");
                }
            }
        }

        /// <summary>
        /// Optional text; SetValidValue applies no length limit, so any string assigned is stored.
        /// </summary>
        private String _ShortName;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public String ShortName
        {
            get
            {
                return _ShortName;
            }
            set
            {
                if (_ShortName != value)
                {
                    this.ReportPropertyChanging("ShortName");
                    _ShortName = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ShortName");
                }
            }
        }

        /// <summary>
        /// Last property, and the factory also assigns it last.
        /// </summary>
        private String _Subsystem;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public String Subsystem
        {
            get
            {
                return _Subsystem;
            }
            set
            {
                if (_Subsystem != value)
                {
                    this.ReportPropertyChanging("Subsystem");
                    // Changed is reported only after the new value is stored, so listeners that
                    // read Subsystem in response see the updated value.
                    _Subsystem = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Subsystem");
                }
            }
        }
    }
}

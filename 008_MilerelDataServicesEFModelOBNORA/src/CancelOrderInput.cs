/*
 * Holds the inputs for cancelling one order line as an Entity Framework entity keyed by
 * InternalKey: an order number, an optional line number, a refund flag and the name recorded as
 * making the change. CreateCancelOrderInput fills a new instance through the public setters. Each
 * setter acts only when the value differs and wraps the write in the changing and changed
 * notifications. No member performs a cancellation; the instance only carries values, which
 * serialize through the DataMember properties.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;

    /// <summary>
    /// The type CancelOrderInput
    /// </summary>
    [Serializable]
    [DataContract(IsReference = true)]
    [EdmEntityType(NamespaceName = "Milerel.DataServices.EF.Model.OBNORA.DataModel", Name = "CancelOrderInput")]
    public class CancelOrderInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new CancelOrderInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey</param>
        /// <param name="NavigationKey">Initial value of NavigationKey</param>
        /// <param name="OrderNumber">Initial value of OrderNumber</param>
        /// <param name="OrderLineNumber">Initial value of OrderLineNumber</param>
        /// <param name="IssueRefund">Initial value of IssueRefund</param>
        /// <param name="AddedOrModifiedBy">Initial value of AddedOrModifiedBy</param>
        public static CancelOrderInput CreateCancelOrderInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNumber, global::System.Int32 OrderLineNumber, global::System.Boolean IssueRefund, global::System.String AddedOrModifiedBy)
        {
            CancelOrderInput cancelOrderInput = new CancelOrderInput();
            // A null InternalKey equals the fresh null field, so the setter skips the check and no
            // exception is raised.
            cancelOrderInput.InternalKey = InternalKey;
            cancelOrderInput.NavigationKey = NavigationKey;
            cancelOrderInput.OrderNumber = OrderNumber;
            cancelOrderInput.OrderLineNumber = OrderLineNumber;
            cancelOrderInput.IssueRefund = IssueRefund;
            cancelOrderInput.AddedOrModifiedBy = AddedOrModifiedBy;

            return cancelOrderInput;
        }

        /// <summary>
        /// InternalKey
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = true, IsNullable = false)]
        [DataMember]
        public global::System.String InternalKey
        {
            get
            {
                return this._InternalKey;
            }
            set
            {
                // Equal key text, even from a different string object, is not treated as a change.
                if (this._InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue throws on null, so an existing key cannot be
                    // cleared through this setter.
                    this._InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;

        /// <summary>
        /// NavigationKey
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public global::System.String NavigationKey
        {
            get
            {
                return this._NavigationKey;
            }
            set
            {
                if (this._NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    this._NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// OrderNumber
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = false)]
        [DataMember]
        public global::System.String OrderNumber
        {
            get
            {
                return this._OrderNumber;
            }
            set
            {
                if (this._OrderNumber != value)
                {
                    this.ReportPropertyChanging("OrderNumber");
                    // SetValidValue is called with true here, so a null OrderNumber is stored
                    // without an exception from this setter.
                    this._OrderNumber = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrderNumber");
                }
            }
        }
        private global::System.String _OrderNumber;

        /// <summary>
        /// OrderLineNumber
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public global::System.Int32? OrderLineNumber
        {
            get
            {
                return this._OrderLineNumber;
            }
            set
            {
                // The lifted comparison treats a change from 2 to null as a real change and raises
                // both notifications; null to null does nothing.
                if (this._OrderLineNumber != value)
                {
                    this.ReportPropertyChanging("OrderLineNumber");
                    this._OrderLineNumber = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        private Nullable<global::System.Int32> _OrderLineNumber;

        /// <summary>
        /// IssueRefund
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public global::System.Boolean? IssueRefund
        {
            get
            {
                return this._IssueRefund;
            }
            set
            {
                // IssueRefund has three states. A value set by the factory is always true or
                // false, while null can only come from a direct assignment.
                if (this._IssueRefund != value)
                {
                    this.ReportPropertyChanging("IssueRefund");
                    this._IssueRefund = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IssueRefund");
                }
            }
        }
        private Nullable<global::System.Boolean> _IssueRefund;

        /// <summary>
        /// AddedOrModifiedBy
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty = false, IsNullable = true)]
        [DataMember]
        public global::System.String AddedOrModifiedBy
        {
            get
            {
                return this._AddedOrModifiedBy;
            }
            set
            {
                // AddedOrModifiedBy is stored as given, null included, with no format check.
                if (this._AddedOrModifiedBy != value)
                {
                    this.ReportPropertyChanging("AddedOrModifiedBy");
                    this._AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("AddedOrModifiedBy");
                }
            }
        }
        /// <summary>
        /// Backing field for AddedOrModifiedBy; null until assigned.
        /// </summary>
        private global::System.String _AddedOrModifiedBy;
    }
}

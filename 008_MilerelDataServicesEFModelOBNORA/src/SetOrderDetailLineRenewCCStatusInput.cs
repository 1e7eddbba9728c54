/*
 * Defines an Entity Framework entity that holds a request against a single order line: order
 * number, line number, a renew flag, a customer credit card profile id and a receipt type code,
 * plus the InternalKey and NavigationKey pair. Callers fill it through
 * CreateSetOrderDetailLineRenewCCStatusInput or the setters. Every setter skips equal values and
 * reports the change before and after writing the field, so the inherited change tracking records
 * each real edit once. Only InternalKey rejects null, and no setter checks number ranges or code
 * formats.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities

    #region SetOrderDetailLineRenewCCStatusInput
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference = true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="SetOrderDetailLineRenewCCStatusInput")]
    public class SetOrderDetailLineRenewCCStatusInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new SetOrderDetailLineRenewCCStatusInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="RenewCCFlag">Initial value of the RenewCCFlag property.</param>
        /// <param name="CustomerCreditCardProfileId">Initial value of the CustomerCreditCardProfileId property.</param>
        /// <param name="ReceiptTypeCode">Initial value of the ReceiptTypeCode property.</param>
        public static SetOrderDetailLineRenewCCStatusInput CreateSetOrderDetailLineRenewCCStatusInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNumber, global::System.Int32 OrderLineNumber, global::System.Boolean RenewCCFlag, global::System.Int64 CustomerCreditCardProfileId, global::System.String ReceiptTypeCode)
        {
            // Each parameter goes through its setter. A null InternalKey throws at the first
            // assignment, and the remaining values are never set.
            SetOrderDetailLineRenewCCStatusInput setOrderDetailLineRenewCCStatusInput = new SetOrderDetailLineRenewCCStatusInput();
            setOrderDetailLineRenewCCStatusInput.InternalKey = InternalKey;
            setOrderDetailLineRenewCCStatusInput.NavigationKey = NavigationKey;
            setOrderDetailLineRenewCCStatusInput.OrderNumber = OrderNumber;
            // OrderLineNumber is nullable but the factory takes an int, so a factory-built entity
            // always has a line number. For example, passing 3 stores 3, never null.
            setOrderDetailLineRenewCCStatusInput.OrderLineNumber = OrderLineNumber;
            // The same holds for RenewCCFlag: the bool parameter means true or false is always
            // stored at creation, and null can only come from a later assignment.
            setOrderDetailLineRenewCCStatusInput.RenewCCFlag = RenewCCFlag;
            // CustomerCreditCardProfileId is a plain long with no range check. Any value, negative
            // included, is stored as passed.
            setOrderDetailLineRenewCCStatusInput.CustomerCreditCardProfileId = CustomerCreditCardProfileId;
            setOrderDetailLineRenewCCStatusInput.ReceiptTypeCode = ReceiptTypeCode;
            return setOrderDetailLineRenewCCStatusInput;
        }
        #endregion
        #region Simple Properties
        private System.String _InternalKey;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        public System.String InternalKey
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
                    // With false as the argument, a null key throws a ConstraintException before
                    // the field changes.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
		    }
	    }
        
        private System.String _NavigationKey;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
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
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
		    }
	    }
        
        private System.String _OrderNumber;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public System.String OrderNumber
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
                    // OrderNumber is a string, not a number. Null and any text are stored without
                    // parsing.
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                }
		    }
	    }
        
        private Nullable<System.Int32> _OrderLineNumber;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<System.Int32> OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // Lifted comparison on int?: changing 3 to null, or null to 3, counts as a change,
                // but null to null does not.
                if (_OrderLineNumber != value)
                {
                    ReportPropertyChanging("OrderLineNumber");
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                }
		    }
	    }
        
        private Nullable<System.Boolean> _RenewCCFlag;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<System.Boolean> RenewCCFlag
        {
            get
            {
                return _RenewCCFlag;
            }
            set
            {
                // The flag has three states, true, false and null, and a move between any two of
                // them is reported.
                if (_RenewCCFlag != value)
                {
                    ReportPropertyChanging("RenewCCFlag");
                    _RenewCCFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RenewCCFlag");
                }
		    }
	    }
        
        private System.Int64 _CustomerCreditCardProfileId;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
        public System.Int64 CustomerCreditCardProfileId
        {
            get
            {
                return _CustomerCreditCardProfileId;
            }
            set
            {
                // The long is compared by value, so writing the same id again is silent.
                if (_CustomerCreditCardProfileId != value)
                {
                    ReportPropertyChanging("CustomerCreditCardProfileId");
                    _CustomerCreditCardProfileId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CustomerCreditCardProfileId");
                }
		    }
	    }
        
        private System.String _ReceiptTypeCode;
        [DataMember()]
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
        public System.String ReceiptTypeCode
        {
            get
            {
                return _ReceiptTypeCode;
            }
            set
            {
                if (_ReceiptTypeCode != value)
                {
                    // The name string passed here must equal the property name in the model,
                    // because the change tracker looks the member up by this string.
                    ReportPropertyChanging("ReceiptTypeCode");
                    _ReceiptTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReceiptTypeCode");
                }
		    }
	    }

        #endregion

    
    }

    #endregion
    

    #endregion


}

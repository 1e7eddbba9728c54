/*
 * Carries the parameters for summarising the orders on a receipt as an Entity Framework entity
 * keyed by InternalKey, with a 64-bit receipt number and an optional invoice number. Each setter
 * skips a value equal to the stored one. Otherwise it reports the change before and after storing
 * the value returned by StructuralObject.SetValidValue. The factory creates an instance and sets
 * all four properties through those setters.
 */
#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Imports
    
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    
    #endregion
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetReceiptOrdersSummaryInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetReceiptOrdersSummaryInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetReceiptOrdersSummaryInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ReceiptNumber">Initial value of the ReceiptNumber property.</param>
        /// <param name="InvoiceNo">Initial value of the InvoiceNo property.</param>
        public static GetReceiptOrdersSummaryInput CreateGetReceiptOrdersSummaryInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ReceiptNumber, global::System.String InvoiceNo)
        {
            // ReceiptNumber starts at 0 on the new instance, so a factory call with receipt number
            // 0 raises no notification for it, while 1024 raises both.
            GetReceiptOrdersSummaryInput getReceiptOrdersSummaryInput = new GetReceiptOrdersSummaryInput();
            // The key is assigned first, so a null key throws before the receipt and invoice
            // numbers are set.
            getReceiptOrdersSummaryInput.InternalKey = InternalKey;
            getReceiptOrdersSummaryInput.NavigationKey = NavigationKey;
            getReceiptOrdersSummaryInput.ReceiptNumber = ReceiptNumber;
            // InvoiceNo may be null here, since its setter accepts null.
            getReceiptOrdersSummaryInput.InvoiceNo = InvoiceNo;
            return getReceiptOrdersSummaryInput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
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
                    // False as the nullability flag turns a null key into an exception instead of
                    // a stored null.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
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
                    // Changing is reported while the old navigation string is still stored, and
                    // changed follows the store.
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int64 ReceiptNumber
        {
            get
            {
                return _ReceiptNumber;
            }
            set
            {
                // This is a plain Int64 comparison, so receipt numbers beyond the Int32 range,
                // such as 3000000000, are held and compared without overflow.
                if (_ReceiptNumber != value)
                {
                    ReportPropertyChanging("ReceiptNumber");
                    // SetValidValue returns the Int64 unchanged, so negative numbers are stored as
                    // given.
                    _ReceiptNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReceiptNumber");
                }
            }
        }
        private global::System.Int64 _ReceiptNumber;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String InvoiceNo
        {
            get
            {
                return _InvoiceNo;
            }
            set
            {
                // Contents are compared, so re-setting "INV-7" over "INV-7" is silent, while
                // changing it to null raises notifications.
                if (_InvoiceNo != value)
                {
                    ReportPropertyChanging("InvoiceNo");
                    // The true flag lets null through, which clears the invoice number.
                    _InvoiceNo = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("InvoiceNo");
                }
            }
        }
        private global::System.String _InvoiceNo;

        #endregion
    }
}

#pragma warning restore 1591

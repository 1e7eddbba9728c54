/*
 * Carries the parameters of a receipt order-summary request as an Entity Framework object-layer
 * entity: a required string key, an optional navigation key and a 64-bit receipt number. The
 * static factory assigns all three through their setters, so the null check on the key and the
 * change notifications apply as for any other assignment. Each setter does nothing for an equal
 * value; otherwise it reports the change as pending, validates and stores the value, then reports
 * it done.
 */
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetReceiptOrdersSummaryInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetReceiptOrdersSummaryInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetReceiptOrdersSummaryInput object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="receiptNumber">Initial value of the ReceiptNumber property.</param>
        public static GetReceiptOrdersSummaryInput CreateGetReceiptOrdersSummaryInput(global::System.String internalKey, global::System.String navigationKey, global::System.Int64 receiptNumber)
        {
            // InternalKey goes first, so a null key throws before ReceiptNumber is set.
            GetReceiptOrdersSummaryInput getReceiptOrdersSummaryInput = new GetReceiptOrdersSummaryInput();
            getReceiptOrdersSummaryInput.InternalKey = internalKey;
            getReceiptOrdersSummaryInput.NavigationKey = navigationKey;
            getReceiptOrdersSummaryInput.ReceiptNumber = receiptNumber;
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
                // Null only on an instance made with new and never assigned, since the setter
                // refuses null.
                return _InternalKey;
            }
            set
            {
                // Strings compare by contents, so an equal key raises no notifications.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw on null, after the changing
                    // notification has been raised.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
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
                    this.ReportPropertyChanging("NavigationKey");
                    // Passing true accepts null, so the navigation key can be cleared.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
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
                // A new instance made with new holds 0 here until assigned.
                return _ReceiptNumber;
            }
            set
            {
                // Since a fresh instance already holds 0, assigning receipt number 0 to it raises
                // no notification; any other number raises both.
                if (_ReceiptNumber != value)
                {
                    this.ReportPropertyChanging("ReceiptNumber");
                    // SetValidValue returns a value-type argument unchanged.
                    _ReceiptNumber = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ReceiptNumber");
                }
            }
        }
        /// <summary>
        /// Non-nullable backing field, so the receipt number can never be null.
        /// </summary>
        private global::System.Int64 _ReceiptNumber;

        #endregion
    }
}

/*
 * OrderPaymentDetail records one payment receipt: currency, type, amount, partial card and bank
 * account numbers, a date and a PayPal flag, keyed by a non-nullable InternalKey.
 * CreateOrderPaymentDetail assigns each argument through its property setter, so every value
 * passes the same equality check, SetValidValue call and paired change reports as a later edit
 * would. PaymentDetails and its companion PaymentDetailsReference both reach one
 * DonationOrderSummaryOutput through the same relationship name and role; the first exposes the
 * related entity, the second the EntityReference that holds it. Neither keeps the link in a field;
 * each access goes to the relationship manager.
 */
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="OrderPaymentDetail")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class OrderPaymentDetail : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new OrderPaymentDetail object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ReceiptCurrency">Initial value of the ReceiptCurrency property.</param>
        /// <param name="ReceiptType">Initial value of the ReceiptType property.</param>
        /// <param name="ReceiptAmount">Initial value of the ReceiptAmount property.</param>
        /// <param name="PartialCrediCardNumber">Initial value of the PartialCrediCardNumber property.</param>
        /// <param name="PartialBankAccountNumber">Initial value of the PartialBankAccountNumber property.</param>
        /// <param name="ReceiptDate">Initial value of the ReceiptDate property.</param>
        /// <param name="PayPalFlag">Initial value of the PayPalFlag property.</param>
        public static OrderPaymentDetail CreateOrderPaymentDetail(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ReceiptCurrency, global::System.String ReceiptType, global::System.Decimal ReceiptAmount, global::System.String PartialCrediCardNumber, global::System.String PartialBankAccountNumber, global::System.DateTime ReceiptDate, global::System.Boolean PayPalFlag)
        {
            // Reference and nullable fields start null, so a null string argument compares equal
            // to its field and the setter body does not run.
            OrderPaymentDetail orderPaymentDetail = new OrderPaymentDetail();
            // A null InternalKey therefore stays null here without reaching SetValidValue; any
            // non-null key is validated with null disallowed.
            orderPaymentDetail.InternalKey = InternalKey;
            orderPaymentDetail.NavigationKey = NavigationKey;
            orderPaymentDetail.ReceiptCurrency = ReceiptCurrency;
            orderPaymentDetail.ReceiptType = ReceiptType;
            // The decimal, DateTime and bool arguments are lifted to their nullable forms on
            // assignment, so the factory always fills ReceiptAmount, ReceiptDate and PayPalFlag
            // with a value.
            orderPaymentDetail.ReceiptAmount = ReceiptAmount;
            orderPaymentDetail.PartialCrediCardNumber = PartialCrediCardNumber;
            orderPaymentDetail.PartialBankAccountNumber = PartialBankAccountNumber;
            orderPaymentDetail.ReceiptDate = ReceiptDate;
            // The order of these assignments does not change the result, since each setter reads
            // and writes only its own field and reports only its own name.
            orderPaymentDetail.PayPalFlag = PayPalFlag;
            return orderPaymentDetail;
        }

        #endregion
        #region Primitive Properties
    
        private global::System.String _InternalKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares text, so assigning an equal key raises no change reports.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // false forbids null, in line with IsNullable=false and EntityKeyProperty=true
                    // on the attribute above.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }

        private global::System.String _NavigationKey;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    // true permits null, matching IsNullable=true; this flag and the attribute
                    // describe the same rule and should be edited together.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }

        private global::System.String _ReceiptCurrency;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ReceiptCurrency
        {
            get
            {
                return _ReceiptCurrency;
            }
            set
            {
                // Equal text skips the reports, so assigning the same currency value twice reports
                // a change only on the first assignment.
                if (_ReceiptCurrency != value)
                {
                    ReportPropertyChanging("ReceiptCurrency");
                    _ReceiptCurrency = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReceiptCurrency");
                }
            }
        }

        private global::System.String _ReceiptType;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ReceiptType
        {
            get
            {
                return _ReceiptType;
            }
            set
            {
                if (_ReceiptType != value)
                {
                    ReportPropertyChanging("ReceiptType");
                    // Same nullable string rule as ReceiptCurrency; the name given to both report
                    // calls must stay identical to the property name.
                    _ReceiptType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReceiptType");
                }
            }
        }

        /// <summary>
        /// The amount is decimal?, so it can be null for objects not built by the factory, which
        /// requires a decimal.
        /// </summary>
        private global::System.Nullable<global::System.Decimal> _ReceiptAmount;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> ReceiptAmount
        {
            get
            {
                return _ReceiptAmount;
            }
            set
            {
                // Lifted decimal comparison ignores scale: 10.0m and 10.00m compare equal, so
                // changing only the scale raises no report and the stored value keeps its old
                // scale.
                if (_ReceiptAmount != value)
                {
                    ReportPropertyChanging("ReceiptAmount");
                    // The nullable-value overload takes no flag; a null amount is stored as given.
                    _ReceiptAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReceiptAmount");
                }
            }
        }

        private global::System.String _PartialCrediCardNumber;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PartialCrediCardNumber
        {
            get
            {
                return _PartialCrediCardNumber;
            }
            set
            {
                if (_PartialCrediCardNumber != value)
                {
                    ReportPropertyChanging("PartialCrediCardNumber");
                    // Only the null rule is applied to this text; SetValidValue with true accepts
                    // any string, including null and empty.
                    _PartialCrediCardNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PartialCrediCardNumber");
                }
            }
        }

        private global::System.String _PartialBankAccountNumber;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PartialBankAccountNumber
        {
            get
            {
                return _PartialBankAccountNumber;
            }
            set
            {
                if (_PartialBankAccountNumber != value)
                {
                    ReportPropertyChanging("PartialBankAccountNumber");
                    // Same handling as PartialCrediCardNumber: nullable, no format check, change
                    // reported under this property's own name.
                    _PartialBankAccountNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PartialBankAccountNumber");
                }
            }
        }

        private global::System.Nullable<global::System.DateTime> _ReceiptDate;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> ReceiptDate
        {
            get
            {
                return _ReceiptDate;
            }
            set
            {
                // DateTime equality compares ticks only, so a value with the same ticks but a
                // different Kind counts as equal and is not stored or reported.
                if (_ReceiptDate != value)
                {
                    ReportPropertyChanging("ReceiptDate");
                    _ReceiptDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReceiptDate");
                }
            }
        }

        private global::System.Nullable<global::System.Boolean> _PayPalFlag;
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> PayPalFlag
        {
            get
            {
                return _PayPalFlag;
            }
            set
            {
                // On a fresh object null differs from false, so the factory's first assignment of
                // false is stored and reported.
                if (_PayPalFlag != value)
                {
                    ReportPropertyChanging("PayPalFlag");
                    _PayPalFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PayPalFlag");
                }
            }
        }

        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "DonationOrderSummaryOutputPaymentDetailsToOrderPaymentDetail", "DonationOrderSummaryOutput")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.DonationOrderSummaryOutput PaymentDetails
        {
            // XmlIgnore and SoapIgnore keep this back link out of XML and SOAP output, while
            // DataMember keeps it in data contract output, where IsReference=true on the class
            // lets a cycle between the two entities be written as references.
            get
            {
                // Returns the Value of the EntityReference, which is null when no
                // DonationOrderSummaryOutput is attached or loaded.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.DonationOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.DonationOrderSummaryOutputPaymentDetailsToOrderPaymentDetail", "DonationOrderSummaryOutput").Value;
            }
            // The value, null included, goes straight to the reference's Value, so assigning null
            // removes the link rather than being ignored.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.DonationOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.DonationOrderSummaryOutputPaymentDetailsToOrderPaymentDetail", "DonationOrderSummaryOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.DonationOrderSummaryOutput> PaymentDetailsReference
        {
            get
            {
                // Returns the EntityReference itself, with the same relationship and role strings
                // as PaymentDetails, so callers can work with the reference rather than the
                // entity.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.DonationOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.DonationOrderSummaryOutputPaymentDetailsToOrderPaymentDetail", "DonationOrderSummaryOutput");
            }
            set
            {
                // A null reference object is ignored; a non-null one is installed by
                // InitializeRelatedReference under the same relationship name and role.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.DonationOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.DonationOrderSummaryOutputPaymentDetailsToOrderPaymentDetail", "DonationOrderSummaryOutput", value);
                }
            }
        }

        #endregion
    }
}

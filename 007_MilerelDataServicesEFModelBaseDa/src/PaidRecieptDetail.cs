// Entity class that this model names; it was declared only in the OBNORA model, from which it is taken.
using System;
using System.ComponentModel;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="PaidRecieptDetail")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class PaidRecieptDetail : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new PaidRecieptDetail object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="ReceiptType">Initial value of the ReceiptType property.</param>
        /// <param name="ReceiptDate">Initial value of the ReceiptDate property.</param>
        /// <param name="ReceiptAmount">Initial value of the ReceiptAmount property.</param>
        /// <param name="ReceiptCurrency">Initial value of the ReceiptCurrency property.</param>
        /// <param name="PartialCrediCardNumber">Initial value of the PartialCrediCardNumber property.</param>
        /// <param name="PartialBankAccountNumber">Initial value of the PartialBankAccountNumber property.</param>
        /// <param name="PayPalFlag">Initial value of the PayPalFlag property.</param>
        public static PaidRecieptDetail CreatePaidRecieptDetail(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNumber, global::System.Int32 OrderLineNumber, global::System.String ReceiptType, global::System.DateTime ReceiptDate, global::System.Decimal ReceiptAmount, global::System.String ReceiptCurrency, global::System.String PartialCrediCardNumber, global::System.String PartialBankAccountNumber, global::System.Boolean PayPalFlag)
        {
            // The factory assigns every value through the public setters rather than the backing
            // fields, so each argument passes the same null checks, equality test and change
            // notifications as any later assignment would. The new object belongs to no context
            // yet, so no change tracker records these first values.
            PaidRecieptDetail paidRecieptDetail = new PaidRecieptDetail();
            // InternalKey is set first and is the only argument whose setter rejects null. Passing
            // null here throws from SetValidValue, and no object is returned.
            paidRecieptDetail.InternalKey = InternalKey;
            paidRecieptDetail.NavigationKey = NavigationKey;
            // OrderNumber and the other string arguments may be null, because their setters pass
            // true to SetValidValue. A null argument simply leaves the property null.
            paidRecieptDetail.OrderNumber = OrderNumber;
            // The int argument converts implicitly to Nullable<int>. So an object from this
            // factory never starts with a null OrderLineNumber, and the same holds for
            // ReceiptDate, ReceiptAmount and PayPalFlag. For example, 3 is stored as a Nullable
            // holding 3, and only a later assignment can make it null.
            paidRecieptDetail.OrderLineNumber = OrderLineNumber;
            paidRecieptDetail.ReceiptType = ReceiptType;
            paidRecieptDetail.ReceiptDate = ReceiptDate;
            paidRecieptDetail.ReceiptAmount = ReceiptAmount;
            paidRecieptDetail.ReceiptCurrency = ReceiptCurrency;
            paidRecieptDetail.PartialCrediCardNumber = PartialCrediCardNumber;
            paidRecieptDetail.PartialBankAccountNumber = PartialBankAccountNumber;
            paidRecieptDetail.PayPalFlag = PayPalFlag;
            // The object is returned detached. To have it tracked or saved, it still has to be
            // added to or attached to a context.
            return paidRecieptDetail;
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
                // The getter returns the stored field as it is, with no loading or conversion.
                return _InternalKey;
            }
            set
            {
                // String != compares by value, ordinally. Assigning the same text again skips the
                // whole block, so no hooks run and no change is reported. Null and the empty
                // string count as different, so setting "" on a null key does run the block.
                if (_InternalKey != value)
                {
                    // The Changing hook runs while the field still holds the old value. A partial
                    // method with no implementing declaration has its calls removed, so this hook
                    // costs nothing unless another part of this partial class gives it a body.
                    OnInternalKeyChanging(value);
                    // ReportPropertyChanging must come before the assignment, so that a tracking
                    // context can capture the original value. Entity Framework refuses changes to
                    // a key property of an entity a context is tracking, so on an attached object
                    // this call throws and the key keeps its old value.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw a ConstraintException for null. So
                    // the key field can hold null only before anything has been assigned to it.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // ReportPropertyChanged follows the assignment so that listeners reading the
                    // property see the new value. Swapping the order with the line above would
                    // report a change before it happened.
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// The backing field is written only through the setter in the code shown. Serialization
        /// goes through the DataMember-marked property rather than this field.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// The Changing hook receives the incoming value. The Changed hook that follows takes no
        /// argument and can read the new value from the property.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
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
                // When both the old and new values are null, they compare equal, so clearing an
                // already null NavigationKey reports nothing.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets null through unchanged. This matches IsNullable=true on
                    // the property's EdmScalarProperty attribute.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                if (_OrderNumber != value)
                {
                    OnOrderNumberChanging(value);
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                    OnOrderNumberChanged();
                }
            }
        }
        private global::System.String _OrderNumber;
        partial void OnOrderNumberChanging(global::System.String value);
        partial void OnOrderNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // The != on Nullable<int> is lifted. Null against null is equal and skips the
                // block, while null against 0 is unequal. So assigning 0 to an unset
                // OrderLineNumber does report a change.
                if (_OrderLineNumber != value)
                {
                    OnOrderLineNumberChanging(value);
                    ReportPropertyChanging("OrderLineNumber");
                    // The Nullable overload of SetValidValue takes no nullability flag and returns
                    // the value, null included.
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                    OnOrderLineNumberChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _OrderLineNumber;
        partial void OnOrderLineNumberChanging(Nullable<global::System.Int32> value);
        partial void OnOrderLineNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    OnReceiptTypeChanging(value);
                    ReportPropertyChanging("ReceiptType");
                    _ReceiptType = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReceiptType");
                    OnReceiptTypeChanged();
                }
            }
        }
        private global::System.String _ReceiptType;
        partial void OnReceiptTypeChanging(global::System.String value);
        partial void OnReceiptTypeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> ReceiptDate
        {
            get
            {
                return _ReceiptDate;
            }
            set
            {
                // DateTime equality compares ticks only. A new value with the same ticks but a
                // different DateTimeKind counts as equal, so the stored Kind stays as it was and
                // nothing is reported.
                if (_ReceiptDate != value)
                {
                    OnReceiptDateChanging(value);
                    ReportPropertyChanging("ReceiptDate");
                    // Nothing here converts time zones or strips the time part. The stored value
                    // is the one that was assigned.
                    _ReceiptDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReceiptDate");
                    OnReceiptDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _ReceiptDate;
        partial void OnReceiptDateChanging(Nullable<global::System.DateTime> value);
        partial void OnReceiptDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> ReceiptAmount
        {
            get
            {
                return _ReceiptAmount;
            }
            set
            {
                // Decimal equality ignores scale. Assigning 10.50m over a stored 10.5m compares
                // equal, so the field keeps 10.5m with its original scale and no change is
                // reported.
                if (_ReceiptAmount != value)
                {
                    OnReceiptAmountChanging(value);
                    ReportPropertyChanging("ReceiptAmount");
                    // The amount is stored as given, with no rounding or currency check.
                    // ReceiptCurrency is a separate property, and nothing in this class ties the
                    // two together.
                    _ReceiptAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ReceiptAmount");
                    OnReceiptAmountChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _ReceiptAmount;
        partial void OnReceiptAmountChanging(Nullable<global::System.Decimal> value);
        partial void OnReceiptAmountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ReceiptCurrency
        {
            get
            {
                return _ReceiptCurrency;
            }
            set
            {
                if (_ReceiptCurrency != value)
                {
                    OnReceiptCurrencyChanging(value);
                    ReportPropertyChanging("ReceiptCurrency");
                    // Like the other nullable strings, the currency text is stored as assigned,
                    // with no trimming or case change.
                    _ReceiptCurrency = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReceiptCurrency");
                    OnReceiptCurrencyChanged();
                }
            }
        }
        private global::System.String _ReceiptCurrency;
        partial void OnReceiptCurrencyChanging(global::System.String value);
        partial void OnReceiptCurrencyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String PartialCrediCardNumber
        {
            get
            {
                // The getter returns the stored text unchanged; this class does not mask or
                // shorten it.
                return _PartialCrediCardNumber;
            }
            set
            {
                if (_PartialCrediCardNumber != value)
                {
                    OnPartialCrediCardNumberChanging(value);
                    ReportPropertyChanging("PartialCrediCardNumber");
                    // Null is accepted. An empty string is stored as an empty string and is not
                    // turned into null.
                    _PartialCrediCardNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PartialCrediCardNumber");
                    OnPartialCrediCardNumberChanged();
                }
            }
        }
        private global::System.String _PartialCrediCardNumber;
        partial void OnPartialCrediCardNumberChanging(global::System.String value);
        partial void OnPartialCrediCardNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    OnPartialBankAccountNumberChanging(value);
                    ReportPropertyChanging("PartialBankAccountNumber");
                    // The same pattern as the other strings: nothing checks the format or length
                    // of the text.
                    _PartialBankAccountNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PartialBankAccountNumber");
                    OnPartialBankAccountNumberChanged();
                }
            }
        }
        private global::System.String _PartialBankAccountNumber;
        partial void OnPartialBankAccountNumberChanging(global::System.String value);
        partial void OnPartialBankAccountNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> PayPalFlag
        {
            get
            {
                return _PayPalFlag;
            }
            set
            {
                // PayPalFlag has three states: null, false and true. Moving from false to null, or
                // from null to false, counts as a change and is reported.
                if (_PayPalFlag != value)
                {
                    OnPayPalFlagChanging(value);
                    ReportPropertyChanging("PayPalFlag");
                    _PayPalFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PayPalFlag");
                    OnPayPalFlagChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _PayPalFlag;
        partial void OnPayPalFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnPayPalFlagChanged();

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "ShoppingCartOrderSummaryOutputPaidRecieptDetailsToPaidRecieptDetail", "ShoppingCartOrderSummaryOutput")]
        public ShoppingCartOrderSummaryOutput PaidRecieptDetails
        {
            get
            {
                // Each read looks up the EntityReference from the relationship manager, using the
                // association name and role name. These strings must match the model, or the
                // lookup fails. The Value returned is null until a related object has been
                // attached to or loaded into that reference.
                return ((System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputPaidRecieptDetailsToPaidRecieptDetail", "ShoppingCartOrderSummaryOutput").Value;
            }
            // Setting Value changes the relationship through the relationship manager, which keeps
            // both ends in step. Assigning null removes the link to the current
            // ShoppingCartOrderSummaryOutput.
            set
            {
                ((System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputPaidRecieptDetailsToPaidRecieptDetail", "ShoppingCartOrderSummaryOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<ShoppingCartOrderSummaryOutput> PaidRecieptDetailsReference
        {
            get
            {
                // This returns the EntityReference object itself rather than its Value. It is the
                // same reference the property above reads and writes, so callers can use it for
                // loading, or to reach the related key without the related object.
                return ((System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputPaidRecieptDetailsToPaidRecieptDetail", "ShoppingCartOrderSummaryOutput");
            }
            set
            {
                // A null assignment is ignored, so the existing reference stays in place. A
                // non-null value is handed to InitializeRelatedReference, which uses it as this
                // end's reference. Because the property carries DataMember, a deserializer can
                // supply the reference this way.
                if ((value != null))
                {
                    ((System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<ShoppingCartOrderSummaryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.ShoppingCartOrderSummaryOutputPaidRecieptDetailsToPaidRecieptDetail", "ShoppingCartOrderSummaryOutput", value);
                }
            }
        }

        #endregion

    }
}

/*
 * Holds one purchase line as an Entity Framework entity keyed by InternalKey, combining string
 * columns such as the order and invoice numbers with nullable integer, date and decimal columns
 * for the line number, order date, total amount and open balance. CreateMobilePurchaseItem fills
 * it through the public setters, taking a non-nullable number, date and amounts so those columns
 * come out set. Each setter then tests for a real change, reports it, runs
 * StructuralObject.SetValidValue, stores and reports completion. PurchaseList reaches the owning
 * MobileGetPurchaseHistoryOutput through the RelationshipManager instead of a field.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobilePurchaseItem")]
    public class MobilePurchaseItem : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobilePurchaseItem object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderNo">Initial value of the OrderNo property.</param>
        /// <param name="OrderLineNo">Initial value of the OrderLineNo property.</param>
        /// <param name="OrderDate">Initial value of the OrderDate property.</param>
        /// <param name="InvoiceNo">Initial value of the InvoiceNo property.</param>
        /// <param name="ShortName">Initial value of the ShortName property.</param>
        /// <param name="TotalAmount">Initial value of the TotalAmount property.</param>
        /// <param name="OpenBalance">Initial value of the OpenBalance property.</param>
        /// <param name="SubSystem">Initial value of the SubSystem property.</param>
        public static MobilePurchaseItem CreateMobilePurchaseItem(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNo, global::System.Int32 OrderLineNo, global::System.DateTime OrderDate, global::System.String InvoiceNo, global::System.String ShortName, global::System.Decimal TotalAmount, global::System.Decimal OpenBalance, global::System.String SubSystem)
        {
            // All fields start null, including the nullable number and date fields.
            MobilePurchaseItem mobilePurchaseItem = new MobilePurchaseItem();
            // A null key is not rejected here, because the setter sees null over null and does
            // nothing; a non-null key is stored and reported.
            mobilePurchaseItem.InternalKey = InternalKey;
            mobilePurchaseItem.NavigationKey = NavigationKey;
            mobilePurchaseItem.OrderNo = OrderNo;
            // The Int32 argument is wrapped into Nullable<int>, so OrderLineNo is never left null
            // by this factory; 2 over the initial null is a change and is reported.
            mobilePurchaseItem.OrderLineNo = OrderLineNo;
            mobilePurchaseItem.OrderDate = OrderDate;
            mobilePurchaseItem.InvoiceNo = InvoiceNo;
            mobilePurchaseItem.ShortName = ShortName;
            mobilePurchaseItem.TotalAmount = TotalAmount;
            // Zero also counts: an OpenBalance of 0m differs from the initial null, so it is
            // stored as 0, not left null; the same applies to TotalAmount just above.
            mobilePurchaseItem.OpenBalance = OpenBalance;
            mobilePurchaseItem.SubSystem = SubSystem;
            // The object is returned without being added to a context.
            return mobilePurchaseItem;
        }

        #endregion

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
                // Contents comparison; reassigning an equal key string raises nothing.
                if (_InternalKey != value)
                {
                    // Runs before the store so the tracker can keep the old key; EF throws
                    // InvalidOperationException here for a key change on a tracked entity not in
                    // the Added state.
                    ReportPropertyChanging("InternalKey");
                    // false rejects null with ConstraintException, thrown after the changing
                    // notification and before any store, so no changed notification follows.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Key field; null until a non-null key is assigned.
        /// </summary>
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
                    ReportPropertyChanging("NavigationKey");
                    // true lets NavigationKey be cleared to null.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String OrderNo
        {
            get
            {
                return _OrderNo;
            }
            set
            {
                // OrderNo is a string, so values such as "007" keep leading zeros and are compared
                // as text.
                if (_OrderNo != value)
                {
                    ReportPropertyChanging("OrderNo");
                    _OrderNo = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNo");
                }
            }
        }
        private global::System.String _OrderNo;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> OrderLineNo
        {
            get
            {
                return _OrderLineNo;
            }
            set
            {
                // Lifted Nullable comparison: null vs null is equal, null vs 3 is not, 3 vs 3 is
                // equal; only the unequal cases reach the notifications.
                if (_OrderLineNo != value)
                {
                    ReportPropertyChanging("OrderLineNo");
                    // This overload takes no nullability flag; the Nullable type already permits
                    // null, and the value is stored as given.
                    _OrderLineNo = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNo");
                }
            }
        }
        private Nullable<global::System.Int32> _OrderLineNo;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> OrderDate
        {
            get
            {
                return _OrderDate;
            }
            set
            {
                // DateTime equality compares ticks only, so a value with the same ticks but a
                // different Kind is treated as unchanged and the stored Kind is kept.
                if (_OrderDate != value)
                {
                    ReportPropertyChanging("OrderDate");
                    // Nullable date overload: no range or Kind check is made in this class.
                    _OrderDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _OrderDate;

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
                if (_InvoiceNo != value)
                {
                    ReportPropertyChanging("InvoiceNo");
                    // InvoiceNo is an optional string; null is allowed because of the true flag.
                    _InvoiceNo = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("InvoiceNo");
                }
            }
        }
        private global::System.String _InvoiceNo;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ShortName
        {
            get
            {
                return _ShortName;
            }
            set
            {
                if (_ShortName != value)
                {
                    ReportPropertyChanging("ShortName");
                    _ShortName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortName");
                }
            }
        }
        private global::System.String _ShortName;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> TotalAmount
        {
            get
            {
                return _TotalAmount;
            }
            set
            {
                // Decimal equality ignores scale: with 1.00m stored, assigning 1.0m is equal, so
                // nothing is reported and the field keeps 1.00m.
                if (_TotalAmount != value)
                {
                    ReportPropertyChanging("TotalAmount");
                    // No sign or range check: a negative TotalAmount is stored as given.
                    _TotalAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalAmount");
                }
            }
        }
        private Nullable<global::System.Decimal> _TotalAmount;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Decimal> OpenBalance
        {
            get
            {
                return _OpenBalance;
            }
            set
            {
                // Same lifted comparison for OpenBalance: moving from 0m to null is a change and
                // is reported.
                if (_OpenBalance != value)
                {
                    ReportPropertyChanging("OpenBalance");
                    _OpenBalance = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OpenBalance");
                }
            }
        }
        private Nullable<global::System.Decimal> _OpenBalance;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SubSystem
        {
            get
            {
                return _SubSystem;
            }
            set
            {
                if (_SubSystem != value)
                {
                    ReportPropertyChanging("SubSystem");
                    _SubSystem = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubSystem");
                }
            }
        }
        private global::System.String _SubSystem;

    
        /// <summary>
        /// There are no comments for MobileGetPurchaseHistoryOutput in the schema.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetPurchaseHistoryOutputPurchaseListToMobilePurchaseItem", "MobileGetPurchaseHistoryOutput")]
        public MobileGetPurchaseHistoryOutput PurchaseList
        {
            get
            {
                // Each read resolves the EntityReference by the qualified relationship name and
                // role, which must match the attribute above, and returns its Value, null when
                // this item belongs to no MobileGetPurchaseHistoryOutput.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetPurchaseHistoryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetPurchaseHistoryOutputPurchaseListToMobilePurchaseItem", "MobileGetPurchaseHistoryOutput").Value;
            }
            // Assigning a MobileGetPurchaseHistoryOutput links this item to it, null unlinks it;
            // the relationship manager tracks this, not ReportPropertyChanging.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetPurchaseHistoryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetPurchaseHistoryOutputPurchaseListToMobilePurchaseItem", "MobileGetPurchaseHistoryOutput").Value = value;
            }
        }
        /// <summary>
        /// There are no comments for MobileGetPurchaseHistoryOutput in the schema.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileGetPurchaseHistoryOutput> PurchaseListReference
        {
            get
            {
                // Returns the same EntityReference used by PurchaseList, for callers that need its
                // loading state or related key.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetPurchaseHistoryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetPurchaseHistoryOutputPurchaseListToMobilePurchaseItem", "MobileGetPurchaseHistoryOutput");
            }
            set
            {
                // null is ignored, leaving the current link as it is; a non-null reference is
                // wired in by InitializeRelatedReference, the path used when a
                // DataContractSerializer sets this DataMember during deserialization.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetPurchaseHistoryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetPurchaseHistoryOutputPurchaseListToMobilePurchaseItem", "MobileGetPurchaseHistoryOutput", value);
                }
            }
        }
    }

    #endregion
    
}

/*
 * Holds one line of a donation order as an Entity Framework entity: order and line numbers,
 * product id, order date, four money amounts, currency text and a description, plus a link to the
 * GetCusDonationHistoryOutput it belongs to. Values arrive either through the static factory,
 * which runs every setter in turn, or through the setters directly. Each setter compares the new
 * value with the old one, raises the inherited ReportPropertyChanging, stores the value through
 * StructuralObject.SetValidValue, then raises ReportPropertyChanged, so listeners get a before and
 * after pair only for real changes. The related object has no field here; both navigation
 * properties reach it through the RelationshipManager, looked up by association and role name.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    /// <summary>
    /// IsReference=true makes the DataContractSerializer write each instance once and refer back to
    /// it afterwards, so object graphs whose members point at each other serialize without endless
    /// recursion. The EdmEntityType name and namespace bind this class to the model entity of that
    /// name, so renaming either side breaks the mapping.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true), global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="DonationHistoryOrderDetail")]
    public class DonationHistoryOrderDetail : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new DonationHistoryOrderDetail object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="orderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="orderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="productId">Initial value of the ProductId property.</param>
        /// <param name="orderDate">Initial value of the OrderDate property.</param>
        /// <param name="productTypeCode">Initial value of the ProductTypeCode property.</param>
        /// <param name="baseTotalAmount">Initial value of the BaseTotalAmount property.</param>
        /// <param name="amountPaid">Initial value of the AmountPaid property.</param>
        /// <param name="currentBalanceDue">Initial value of the CurrentBalanceDue property.</param>
        /// <param name="totalBalanceDue">Initial value of the TotalBalanceDue property.</param>
        /// <param name="currencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="currencySymbol">Initial value of the CurrencySymbol property.</param>
        /// <param name="donationDescription">Initial value of the DonationDescription property.</param>
        public static DonationHistoryOrderDetail CreateDonationHistoryOrderDetail(global::System.String internalKey, global::System.String navigationKey, global::System.String orderNumber, global::System.Int32 orderLineNumber, global::System.Int64 productId, global::System.DateTime orderDate, global::System.String productTypeCode, global::System.Decimal baseTotalAmount, global::System.Decimal amountPaid, global::System.Decimal currentBalanceDue, global::System.Decimal totalBalanceDue, global::System.String currencyCode, global::System.String currencySymbol, global::System.String donationDescription)
        {
            // The object is built with the parameterless constructor and then filled through the
            // public setters, so each value takes the same compare, notify and validate path as a
            // later edit; a null internalKey therefore fails inside the InternalKey setter.
            DonationHistoryOrderDetail donationHistoryOrderDetail = new DonationHistoryOrderDetail();
            donationHistoryOrderDetail.InternalKey = internalKey;
            donationHistoryOrderDetail.NavigationKey = navigationKey;
            donationHistoryOrderDetail.OrderNumber = orderNumber;
            donationHistoryOrderDetail.OrderLineNumber = orderLineNumber;
            donationHistoryOrderDetail.ProductId = productId;
            // orderDate is a plain DateTime widened to the Nullable<DateTime> property, so a
            // factory-made instance always has a date; a null date can only be assigned
            // afterwards.
            donationHistoryOrderDetail.OrderDate = orderDate;
            donationHistoryOrderDetail.ProductTypeCode = productTypeCode;
            // The four amounts are likewise plain decimals, e.g. 25.00m becomes a
            // Nullable<decimal> holding 25.00; null amounts need a separate assignment after
            // creation.
            donationHistoryOrderDetail.BaseTotalAmount = baseTotalAmount;
            donationHistoryOrderDetail.AmountPaid = amountPaid;
            donationHistoryOrderDetail.CurrentBalanceDue = currentBalanceDue;
            donationHistoryOrderDetail.TotalBalanceDue = totalBalanceDue;
            donationHistoryOrderDetail.CurrencyCode = currencyCode;
            donationHistoryOrderDetail.CurrencySymbol = currencySymbol;
            donationHistoryOrderDetail.DonationDescription = donationDescription;
            // No relationship is set here; the GetCusDonationHistoryOutput link stays empty until
            // DonationHistoryOrderDetails or its reference property is assigned.
            return donationHistoryOrderDetail;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// InternalKey is the only property marked EntityKeyProperty=true, so it alone forms the
        /// entity's identity in the model.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return this._InternalKey;
            }
            set
            {
                // String != compares contents, so writing "A1" over "A1" skips both notifications
                // and the store.
                if (this._InternalKey != value)
                {
                    // Changing is raised before the field is overwritten so tracking can still
                    // read the old value; for this key property Entity Framework's tracking can
                    // refuse the change here once the entity holds a permanent key.
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false tells SetValidValue that null is not allowed, so a null key
                    // throws instead of being stored.
                    this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // Changed is raised only after the field holds the new value, so handlers
                    // reading InternalKey see the new key.
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Null on a new instance until the factory or the setter assigns it.
        /// </summary>
        private global::System.String _InternalKey;
    
        [global::System.Runtime.Serialization.DataMemberAttribute(), global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // Passing true lets SetValidValue accept null and hand the string back as
                    // given, so null and an empty string stay distinct.
                    this._NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        [global::System.Runtime.Serialization.DataMemberAttribute(), global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.String OrderNumber
        {
            get
            {
                return this._OrderNumber;
            }
            set
            {
                // As with the other string properties, only a change in content triggers the
                // notify and store sequence.
                if (this._OrderNumber != value)
                {
                    this.ReportPropertyChanging("OrderNumber");
                    this._OrderNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrderNumber");
                }
            }
        }
        private global::System.String _OrderNumber;
    
        /// <summary>
        /// OrderLineNumber and ProductId are non-nullable value types, so they start at 0 on a new
        /// instance and can never hold null; the factory simply overwrites those zeros.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.Int32 OrderLineNumber
        {
            get
            {
                return this._OrderLineNumber;
            }
            set
            {
                // Setting 3 over 3 does nothing; setting 4 over 3 raises both notifications and
                // stores 4.
                if (this._OrderLineNumber != value)
                {
                    this.ReportPropertyChanging("OrderLineNumber");
                    // The value-type overload of SetValidValue takes no nullability flag because
                    // an int cannot be null.
                    this._OrderLineNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("OrderLineNumber");
                }
            }
        }
        private global::System.Int32 _OrderLineNumber;
    
        /// <summary>
        /// A 64-bit value, so identifiers above Int32.MaxValue (2,147,483,647) fit here.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        public global::System.Int64 ProductId
        {
            get
            {
                return this._ProductId;
            }
            set
            {
                if (this._ProductId != value)
                {
                    this.ReportPropertyChanging("ProductId");
                    this._ProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ProductId");
                }
            }
        }
        private global::System.Int64 _ProductId;
    
        [global::System.Runtime.Serialization.DataMemberAttribute(), global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> OrderDate
        {
            get
            {
                return this._OrderDate;
            }
            set
            {
                // Nullable comparison treats two nulls as equal and null against any date as
                // different, so clearing a set date raises notifications while clearing an already
                // null one does not.
                if (this._OrderDate != value)
                {
                    this.ReportPropertyChanging("OrderDate");
                    this._OrderDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("OrderDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _OrderDate;
    
        [global::System.Runtime.Serialization.DataMemberAttribute(), global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ProductTypeCode
        {
            get
            {
                return this._ProductTypeCode;
            }
            set
            {
                if (this._ProductTypeCode != value)
                {
                    this.ReportPropertyChanging("ProductTypeCode");
                    this._ProductTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ProductTypeCode");
                }
            }
        }
        private global::System.String _ProductTypeCode;
    
        /// <summary>
        /// The amounts are independent nullable decimals; nothing in this class derives one from
        /// another, so keeping BaseTotalAmount, AmountPaid and the two balances consistent is left
        /// to whoever sets them.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true), global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> BaseTotalAmount
        {
            get
            {
                return this._BaseTotalAmount;
            }
            set
            {
                // Decimal equality ignores trailing zeros, so writing 10.0m over 10.00m counts as
                // unchanged and the stored value keeps its two decimal places.
                if (this._BaseTotalAmount != value)
                {
                    this.ReportPropertyChanging("BaseTotalAmount");
                    this._BaseTotalAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("BaseTotalAmount");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _BaseTotalAmount;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true), global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> AmountPaid
        {
            get
            {
                return this._AmountPaid;
            }
            set
            {
                // The lifted comparison also treats null against 0m as different, so replacing a
                // null payment with zero raises both notifications.
                if (this._AmountPaid != value)
                {
                    this.ReportPropertyChanging("AmountPaid");
                    this._AmountPaid = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AmountPaid");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _AmountPaid;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true), global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> CurrentBalanceDue
        {
            get
            {
                return this._CurrentBalanceDue;
            }
            set
            {
                if (this._CurrentBalanceDue != value)
                {
                    this.ReportPropertyChanging("CurrentBalanceDue");
                    this._CurrentBalanceDue = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("CurrentBalanceDue");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _CurrentBalanceDue;
    
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true), global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> TotalBalanceDue
        {
            get
            {
                return this._TotalBalanceDue;
            }
            set
            {
                if (this._TotalBalanceDue != value)
                {
                    this.ReportPropertyChanging("TotalBalanceDue");
                    this._TotalBalanceDue = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("TotalBalanceDue");
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _TotalBalanceDue;
    
        /// <summary>
        /// CurrencyCode and CurrencySymbol are free text with no check that they match each other
        /// or the amounts.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CurrencyCode
        {
            get
            {
                return this._CurrencyCode;
            }
            set
            {
                if (this._CurrencyCode != value)
                {
                    this.ReportPropertyChanging("CurrencyCode");
                    this._CurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CurrencyCode");
                }
            }
        }
        private global::System.String _CurrencyCode;
    
        [global::System.Runtime.Serialization.DataMemberAttribute(), global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CurrencySymbol
        {
            get
            {
                return this._CurrencySymbol;
            }
            set
            {
                if (this._CurrencySymbol != value)
                {
                    this.ReportPropertyChanging("CurrencySymbol");
                    this._CurrencySymbol = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CurrencySymbol");
                }
            }
        }
        private global::System.String _CurrencySymbol;
    
        [global::System.Runtime.Serialization.DataMemberAttribute(), global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String DonationDescription
        {
            get
            {
                return this._DonationDescription;
            }
            set
            {
                // Like the other nullable strings, a null here is stored as is and only a content
                // change is reported.
                if (this._DonationDescription != value)
                {
                    this.ReportPropertyChanging("DonationDescription");
                    this._DonationDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("DonationDescription");
                }
            }
        }
        private global::System.String _DonationDescription;

        #endregion

        #region Navigation Properties
        /// <summary>
        /// XmlIgnore and SoapIgnore stop the XML and SOAP serializers from walking into the related
        /// object, while DataMember still lets the DataContractSerializer carry it along.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute(), global::System.Xml.Serialization.XmlIgnoreAttribute(), global::System.Xml.Serialization.SoapIgnoreAttribute(), global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetCusDonationHistoryOutputDonationHistoryOrderDetailsToDonationHistoryOrderDetail", "GetCusDonationHistoryOutput")]
        public GetCusDonationHistoryOutput DonationHistoryOrderDetails
        {
            get
            {
                // The association and role strings must match both the attribute above and the
                // model exactly or the lookup fails at run time; Value returns null when the
                // reference holds no related object.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<GetCusDonationHistoryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCusDonationHistoryOutputDonationHistoryOrderDetailsToDonationHistoryOrderDetail", "GetCusDonationHistoryOutput").Value;
            }
            // Assigning Value sets the link, or clears it when given null, through the
            // relationship manager rather than a local field.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<GetCusDonationHistoryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCusDonationHistoryOutputDonationHistoryOrderDetailsToDonationHistoryOrderDetail", "GetCusDonationHistoryOutput").Value = value;
            }
        }
        /// <summary>
        /// Gives direct access to the EntityReference for operations such as loading it or working
        /// with its EntityKey; Browsable(false) hides it from designer property grids.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false), global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<GetCusDonationHistoryOutput> DonationHistoryOrderDetailsReference
        {
            get
            {
                // Returns the same reference the navigation property reads and writes through, so
                // a change made via either property is seen by the other.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedReference<GetCusDonationHistoryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCusDonationHistoryOutputDonationHistoryOrderDetailsToDonationHistoryOrderDetail", "GetCusDonationHistoryOutput");
            }
            set
            {
                // Only a non-null reference is taken, and InitializeRelatedReference attaches that
                // supplied EntityReference to this entity's relationship manager, which is how a
                // serialized reference is restored; assigning null leaves the current reference in
                // place.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.InitializeRelatedReference<GetCusDonationHistoryOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetCusDonationHistoryOutputDonationHistoryOrderDetailsToDonationHistoryOrderDetail", "GetCusDonationHistoryOutput", value);
                }
            }
        }

        #endregion
    }

    #endregion

}

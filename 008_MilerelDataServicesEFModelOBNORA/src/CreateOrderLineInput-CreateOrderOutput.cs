/*
 * Defines two Entity Framework entity types for an order-creation exchange. CreateOrderLineInput
 * carries one line's product, quantity, shipping, rate, coupon and price values, and links to a
 * single CreateOrderInput and to a collection of CreateSubOrderLineInput. CreateOrderOutput
 * carries an order number, line numbers, a customer id, a result flag and a collection of
 * ValidationIssue. Each class has a static factory that fills every scalar through its setters.
 * Each scalar setter skips unchanged values, reports before and after the field write, and passes
 * the value through StructuralObject.SetValidValue. Navigation properties keep no fields and reach
 * the relationship manager through relationship and role names given as strings.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)] 
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CreateOrderLineInput")]
    public class CreateOrderLineInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new CreateOrderLineInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="Quantity">Initial value of the Quantity property.</param> 
        /// <param name="ShipMasterCustomerID">Initial value of the ShipMasterCustomerID property.</param>
        /// <param name="ShipSubCustomerID">Initial value of the ShipSubCustomerID property.</param>
        /// <param name="ShipAddressID">Initial value of the ShipAddressID property.</param>
        /// <param name="ShipAddressTypeCode">Initial value of the ShipAddressTypeCode property.</param> 
        /// <param name="RateStructure">Initial value of the RateStructure property.</param>
        /// <param name="RateCode">Initial value of the RateCode property.</param>
        /// <param name="BeginDate">Initial value of the BeginDate property.</param>
        /// <param name="EndDate">Initial value of the EndDate property.</param>
        /// <param name="CouponCode">Initial value of the CouponCode property.</param>
        /// <param name="DiscountCode">Initial value of the DiscountCode property.</param>
        /// <param name="ShipViaCode">Initial value of the ShipViaCode property.</param>
        /// <param name="MarketCode">Initial value of the MarketCode property.</param>
        /// <param name="ListCode">Initial value of the ListCode property.</param> 
        /// <param name="KeyCode">Initial value of the KeyCode property.</param>
        /// <param name="DiscountAmount">Initial value of the DiscountAmount property.</param>
        /// <param name="ShippingAmount">Initial value of the ShippingAmount property.</param>
        /// <param name="BaseUnitPrice">Initial value of the BaseUnitPrice property.</param> 
        /// <param name="AllowBackOrder">Initial value of the AllowBackOrder property.</param>
        public static CreateOrderLineInput CreateCreateOrderLineInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductId, global::System.Int16 Quantity, global::System.String ShipMasterCustomerID, global::System.Int16 ShipSubCustomerID, global::System.Int32 ShipAddressID, global::System.String ShipAddressTypeCode, global::System.String RateStructure, global::System.String RateCode, global::System.String BeginDate, global::System.String EndDate, global::System.String CouponCode, global::System.String DiscountCode, global::System.String ShipViaCode, global::System.String MarketCode, global::System.String ListCode, global::System.String KeyCode, global::System.Decimal DiscountAmount, global::System.Decimal ShippingAmount, global::System.Decimal BaseUnitPrice, global::System.Boolean AllowBackOrder)
        {
            // The factory uses the parameterless constructor and then assigns through the public
            // setters rather than the backing fields. Each assignment therefore runs the same
            // comparison, change reporting and SetValidValue steps as any later assignment, and
            // the object is not attached to any relationship yet.
            CreateOrderLineInput createOrderLineInput = new CreateOrderLineInput();
            // _InternalKey starts as null. If a null InternalKey is passed, the setter sees null
            // equal to null and returns early, so SetValidValue(value, false) never runs and the
            // key stays null. The non-nullable check only applies when a later assignment changes
            // a non-null key to null.
            createOrderLineInput.InternalKey = InternalKey;
            createOrderLineInput.NavigationKey = NavigationKey;
            // If ProductId is 0, the setter sees it equal to the field's default of 0 and reports
            // nothing, but the stored value is still 0. No sign or range check is made on the
            // product id.
            createOrderLineInput.ProductId = ProductId;
            // The Quantity parameter is a plain Int16 and is lifted to Nullable<Int16>, so the
            // factory always stores a value here and a null Quantity can only come from setting
            // the property directly. Int16 limits the quantity to 32767, and callers holding an
            // int must narrow it before calling.
            createOrderLineInput.Quantity = Quantity;
            // The customer reference is split across types: ShipMasterCustomerID is a string,
            // ShipSubCustomerID is an Int16 and ShipAddressID is an Int32. The last two are lifted
            // to nullable, so the factory never leaves them null.
            createOrderLineInput.ShipMasterCustomerID = ShipMasterCustomerID;
            createOrderLineInput.ShipSubCustomerID = ShipSubCustomerID;
            createOrderLineInput.ShipAddressID = ShipAddressID;
            createOrderLineInput.ShipAddressTypeCode = ShipAddressTypeCode;
            // RateStructure and RateCode are stored independently. Nothing here checks that a rate
            // code belongs to the given rate structure, or that either is non-empty.
            createOrderLineInput.RateStructure = RateStructure;
            createOrderLineInput.RateCode = RateCode;
            // BeginDate and EndDate are plain strings with no parsing or format check. Nothing
            // compares them, so an EndDate earlier than BeginDate is stored as given.
            createOrderLineInput.BeginDate = BeginDate;
            createOrderLineInput.EndDate = EndDate;
            // CouponCode and DiscountCode are separate strings, and neither one is reflected in
            // DiscountAmount by this code. Any link between a code and an amount has to come from
            // whoever calls the factory.
            createOrderLineInput.CouponCode = CouponCode;
            createOrderLineInput.DiscountCode = DiscountCode;
            createOrderLineInput.ShipViaCode = ShipViaCode;
            createOrderLineInput.MarketCode = MarketCode;
            createOrderLineInput.ListCode = ListCode;
            createOrderLineInput.KeyCode = KeyCode;
            // The three amounts are lifted from Decimal to Nullable<Decimal>, so the factory
            // always stores a number. No sign, range or rounding is applied, and a negative
            // DiscountAmount is kept as given.
            createOrderLineInput.DiscountAmount = DiscountAmount;
            createOrderLineInput.ShippingAmount = ShippingAmount;
            createOrderLineInput.BaseUnitPrice = BaseUnitPrice;
            // AllowBackOrder is lifted from Boolean, so a factory-built line always holds true or
            // false. The null third state only arises through direct assignment.
            createOrderLineInput.AllowBackOrder = AllowBackOrder;
            // Only scalars are set. OrderLines, OrderLinesReference and SubOrderLines start empty,
            // so the parent and any sub-lines must be attached after the factory returns.
            return createOrderLineInput;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)] 
        [DataMember()]
        public global::System.String InternalKey
        {
            // InternalKey is marked as the entity key and is the only scalar in this class
            // declared non-nullable in its EdmScalarPropertyAttribute.
            get
            {
                return _InternalKey;
            }
            set
            {
                // For strings, != compares the characters rather than the references. Assigning
                // "A" over a stored "A" therefore reports nothing, while null and "" count as
                // different values.
                if (_InternalKey != value)
                {
                    // The changing report is made while the field still holds the old value, and
                    // the changed report only after the new value is stored. Writing the field
                    // first would leave listeners unable to see the old value at the changing
                    // report.
                    this.ReportPropertyChanging("InternalKey");
                    // SetValidValue with isNullable false throws for a null string. In that case
                    // the changing report has already been made, the changed report is not, and
                    // _InternalKey keeps its old value.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the key. It is written only through the setter above, so every change
        /// after construction passes the non-null check.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
        public global::System.String NavigationKey
        {
            // NavigationKey is declared nullable, so it has no constraint beyond the change
            // comparison.
            get
            {
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    // With isNullable true, SetValidValue accepts null and returns the string
                    // unchanged. Clearing the key is then reported like any other change.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)] 
        [DataMember()]
        public global::System.Int64 ProductId
        {
            // ProductId is a non-nullable Int64, so it can never be null. An unset product reads
            // as 0, which cannot be told apart from an explicit 0.
            get
            {
                return _ProductId;
            }
            set
            {
                if (_ProductId != value)
                {
                    this.ReportPropertyChanging("ProductId");
                    // The Int64 overload of SetValidValue takes no nullability flag, and the value
                    // is stored as given, including zero or negative ids.
                    _ProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ProductId");
                }
            }
        }
        private global::System.Int64 _ProductId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
        public Nullable<global::System.Int16> Quantity
        {
            // Quantity is nullable even though the factory parameter is not, so null means only
            // that nothing assigned it outside the factory.
            get
            {
                return _Quantity;
            }
            set
            {
                // Lifted != is true when exactly one side is null or both have different values.
                // null→5 reports a change, 5→5 and null→null report nothing, and 5→null reports
                // and clears the quantity.
                if (_Quantity != value)
                {
                    this.ReportPropertyChanging("Quantity");
                    // The Nullable<Int16> overload lets null through, so a cleared quantity is
                    // stored as null rather than as 0.
                    _Quantity = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("Quantity");
                }
            }
        }
        private Nullable<global::System.Int16> _Quantity;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
        public global::System.String ShipMasterCustomerID
        {
            // ShipMasterCustomerID is a nullable string, unlike the numeric ShipSubCustomerID, so
            // the two parts of the shipping customer reference follow different null and equality
            // rules.
            get
            {
                return _ShipMasterCustomerID;
            }
            set
            {
                if (_ShipMasterCustomerID != value)
                {
                    this.ReportPropertyChanging("ShipMasterCustomerID");
                    _ShipMasterCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ShipMasterCustomerID");
                }
            }
        }
        private global::System.String _ShipMasterCustomerID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
        public Nullable<global::System.Int16> ShipSubCustomerID
        {
            get
            {
                return _ShipSubCustomerID;
            }
            set
            {
                // The same lifted comparison applies as for Quantity: changing between null and 0
                // counts as a change, because null and 0 are distinct values.
                if (_ShipSubCustomerID != value)
                {
                    this.ReportPropertyChanging("ShipSubCustomerID");
                    _ShipSubCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ShipSubCustomerID");
                }
            }
        }
        private Nullable<global::System.Int16> _ShipSubCustomerID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
        public Nullable<global::System.Int32> ShipAddressID
        {
            get
            {
                return _ShipAddressID;
            }
            set
            {
                // ShipAddressID follows the same nullable Int32 rules; no check ties it to
                // ShipMasterCustomerID or ShipAddressTypeCode.
                if (_ShipAddressID != value)
                {
                    this.ReportPropertyChanging("ShipAddressID");
                    _ShipAddressID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ShipAddressID");
                }
            }
        }
        private Nullable<global::System.Int32> _ShipAddressID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
        public global::System.String ShipAddressTypeCode
        {
            get
            {
                return _ShipAddressTypeCode;
            }
            set
            {
                // ShipAddressTypeCode uses case-sensitive ordinal string comparison, so assigning
                // "ab" over "AB" is reported as a change.
                if (_ShipAddressTypeCode != value)
                {
                    this.ReportPropertyChanging("ShipAddressTypeCode");
                    _ShipAddressTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ShipAddressTypeCode");
                }
            }
        }
        private global::System.String _ShipAddressTypeCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
        public global::System.String RateStructure
        {
            get
            {
                return _RateStructure;
            }
            set
            {
                // RateStructure changes are reported on their own; setting it does not clear or
                // recheck RateCode.
                if (_RateStructure != value)
                {
                    this.ReportPropertyChanging("RateStructure");
                    _RateStructure = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RateStructure");
                }
            }
        }
        private global::System.String _RateStructure;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
        public global::System.String RateCode
        {
            get
            {
                return _RateCode;
            }
            set
            {
                // RateCode accepts null and any string length here, and any length limit from the
                // model is not enforced by this setter.
                if (_RateCode != value)
                {
                    this.ReportPropertyChanging("RateCode");
                    _RateCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RateCode");
                }
            }
        }
        private global::System.String _RateCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
        public global::System.String BeginDate
        {
            get
            {
                return _BeginDate;
            }
            set
            {
                // Because BeginDate is a string, "2" and "02" are different values and replacing
                // one with the other is reported as a change, even if a later parser would read
                // them the same.
                if (_BeginDate != value)
                {
                    this.ReportPropertyChanging("BeginDate");
                    _BeginDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("BeginDate");
                }
            }
        }
        private global::System.String _BeginDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
        public global::System.String EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                // EndDate is handled exactly like BeginDate, with no comparison against it.
                if (_EndDate != value)
                {
                    this.ReportPropertyChanging("EndDate");
                    _EndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("EndDate");
                }
            }
        }
        private global::System.String _EndDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
        public global::System.String CouponCode
        {
            get
            {
                return _CouponCode;
            }
            set
            {
                // CouponCode may be null or empty. Switching between the two is reported as a
                // change, because the comparison treats them as different.
                if (_CouponCode != value)
                {
                    this.ReportPropertyChanging("CouponCode");
                    _CouponCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CouponCode");
                }
            }
        }
        private global::System.String _CouponCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
        public global::System.String DiscountCode
        {
            get
            {
                return _DiscountCode;
            }
            set
            {
                // DiscountCode changes are reported separately from DiscountAmount; setting one
                // does not touch the other.
                if (_DiscountCode != value)
                {
                    this.ReportPropertyChanging("DiscountCode");
                    _DiscountCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("DiscountCode");
                }
            }
        }
        private global::System.String _DiscountCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
        public global::System.String ShipViaCode
        {
            get
            {
                return _ShipViaCode;
            }
            set
            {
                // ShipViaCode is a free string with no lookup or validation in this setter.
                if (_ShipViaCode != value)
                {
                    this.ReportPropertyChanging("ShipViaCode");
                    _ShipViaCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ShipViaCode");
                }
            }
        }
        private global::System.String _ShipViaCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
        public global::System.String MarketCode
        {
            get
            {
                return _MarketCode;
            }
            set
            {
                // MarketCode follows the same nullable-string pattern: a null or any text is
                // stored as given.
                if (_MarketCode != value)
                {
                    this.ReportPropertyChanging("MarketCode");
                    _MarketCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MarketCode");
                }
            }
        }
        private global::System.String _MarketCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
        public global::System.String ListCode
        {
            get
            {
                return _ListCode;
            }
            set
            {
                // ListCode is stored independently of KeyCode and MarketCode.
                if (_ListCode != value)
                {
                    this.ReportPropertyChanging("ListCode");
                    _ListCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ListCode");
                }
            }
        }
        private global::System.String _ListCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
        public global::System.String KeyCode
        {
            get
            {
                return _KeyCode;
            }
            set
            {
                // KeyCode is compared and stored like the other nullable code strings above.
                if (_KeyCode != value)
                {
                    this.ReportPropertyChanging("KeyCode");
                    _KeyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("KeyCode");
                }
            }
        }
        private global::System.String _KeyCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
        public Nullable<global::System.Decimal> DiscountAmount
        {
            get
            {
                return _DiscountAmount;
            }
            set
            {
                // Decimal equality is numeric, so assigning 1.00m over a stored 1.0m compares
                // equal. Nothing is reported, and the stored value keeps its original scale of one
                // decimal place.
                if (_DiscountAmount != value)
                {
                    this.ReportPropertyChanging("DiscountAmount");
                    _DiscountAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("DiscountAmount");
                }
            }
        }
        private Nullable<global::System.Decimal> _DiscountAmount;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
        public Nullable<global::System.Decimal> ShippingAmount
        {
            get
            {
                return _ShippingAmount;
            }
            set
            {
                // ShippingAmount may be null, zero or negative; null is distinct from zero for the
                // change comparison.
                if (_ShippingAmount != value)
                {
                    this.ReportPropertyChanging("ShippingAmount");
                    _ShippingAmount = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ShippingAmount");
                }
            }
        }
        private Nullable<global::System.Decimal> _ShippingAmount;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
        public Nullable<global::System.Decimal> BaseUnitPrice
        {
            get
            {
                return _BaseUnitPrice;
            }
            set
            {
                // BaseUnitPrice is stored per line and is not multiplied by Quantity or reduced by
                // DiscountAmount anywhere in this class.
                if (_BaseUnitPrice != value)
                {
                    this.ReportPropertyChanging("BaseUnitPrice");
                    _BaseUnitPrice = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("BaseUnitPrice");
                }
            }
        }
        private Nullable<global::System.Decimal> _BaseUnitPrice;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
        public Nullable<global::System.Boolean> AllowBackOrder
        {
            get
            {
                return _AllowBackOrder;
            }
            set
            {
                // AllowBackOrder has three states: true, false and null. A change from false to
                // null is reported, while null to null is not.
                if (_AllowBackOrder != value)
                {
                    this.ReportPropertyChanging("AllowBackOrder");
                    _AllowBackOrder = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("AllowBackOrder");
                }
            }
        }
        /// <summary>
        /// Backing field for the back-order flag. It starts as null until a setter assigns it.
        /// </summary>
        private Nullable<global::System.Boolean> _AllowBackOrder;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CreateOrderInputOrderLinesToCreateOrderLineInput", "CreateOrderInput")] 
        [DataMember()]
        public CreateOrderInput OrderLines
        {
            // Although named OrderLines, this property returns the single CreateOrderInput at the
            // "CreateOrderInput" role of the relationship. Value is null when no parent is
            // attached or the reference has not been loaded.
            get
            {
                // The string is the attribute's namespace joined to the relationship name. Both
                // this string and the role must match the model metadata, or the relationship
                // manager cannot resolve the end.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CreateOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateOrderInputOrderLinesToCreateOrderLineInput", "CreateOrderInput").Value;
            }
            // Assigning Value links this line to the given CreateOrderInput, replacing any earlier
            // parent, and assigning null removes the link. XmlIgnore and SoapIgnore keep this
            // parent link out of XML and SOAP serialization.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CreateOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateOrderInputOrderLinesToCreateOrderLineInput", "CreateOrderInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public global::System.Data.Objects.DataClasses.EntityReference<CreateOrderInput> OrderLinesReference
        {
            // Returns the EntityReference object that OrderLines reads and writes. This gives
            // direct access to the reference itself rather than only its Value.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<CreateOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateOrderInputOrderLinesToCreateOrderLineInput", "CreateOrderInput");
            }
            set
            {
                // A null assignment is ignored, so the existing reference stays in place. A
                // non-null reference is handed to InitializeRelatedReference under the same
                // relationship and role as the getter.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<CreateOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateOrderInputOrderLinesToCreateOrderLineInput", "CreateOrderInput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayAttribute("SubOrderLines")]
        [XmlArrayItemAttribute("CreateSubOrderLineInput", Type=typeof(CreateSubOrderLineInput))]
        [SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CreateOrderLineInputSubOrderLinesToCreateSubOrderLineInput", "CreateSubOrderLineInput")] 
        [DataMember()]
        public global::System.Data.Objects.DataClasses.EntityCollection<CreateSubOrderLineInput> SubOrderLines
        {
            // Returns the EntityCollection of CreateSubOrderLineInput for this line from the
            // relationship manager, not from a field. For XmlSerializer, the items appear inside a
            // SubOrderLines element, each named CreateSubOrderLineInput.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CreateSubOrderLineInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateOrderLineInputSubOrderLinesToCreateSubOrderLineInput", "CreateSubOrderLineInput");
            }
            set
            {
                // Assigning null does nothing, so callers cannot clear the collection by setting
                // null. A non-null collection is attached under the same relationship and role
                // strings as the getter.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CreateSubOrderLineInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateOrderLineInputSubOrderLinesToCreateSubOrderLineInput", "CreateSubOrderLineInput", value);
                }
            }
        }
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)] 
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="CreateOrderOutput")]
    public class CreateOrderOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        /// <summary>
        /// Create a new CreateOrderOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="OrderLineNumbers">Initial value of the OrderLineNumbers property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param> 
        public static CreateOrderOutput CreateCreateOrderOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNumber, global::System.String OrderLineNumbers, global::System.String MasterCustomerId, global::System.Boolean operationResult)
        {
            // Follows the same setter-based construction as CreateCreateOrderLineInput. A null
            // InternalKey again compares equal to the initial null field and is stored without the
            // non-nullable check.
            CreateOrderOutput createOrderOutput = new CreateOrderOutput();
            createOrderOutput.InternalKey = InternalKey;
            createOrderOutput.NavigationKey = NavigationKey;
            createOrderOutput.OrderNumber = OrderNumber;
            // OrderLineNumbers is one string rather than a list. Nothing here splits it or checks
            // that it matches the order's lines.
            createOrderOutput.OrderLineNumbers = OrderLineNumbers;
            createOrderOutput.MasterCustomerId = MasterCustomerId;
            // operationResult is passed as a plain Boolean and lifted, so a factory-built output
            // always holds true or false.
            createOrderOutput.operationResult = operationResult;
            return createOrderOutput;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)] 
        [DataMember()]
        public global::System.String InternalKey
        {
            // InternalKey is again the entity key and the only non-nullable scalar in this class.
            get
            {
                return _InternalKey;
            }
            set
            {
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // As in the input class, a non-null to null change throws inside SetValidValue
                    // after the changing report has been made, and the field keeps its old value.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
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
                    // NavigationKey accepts null, so clearing it is stored and reported without
                    // error.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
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
                    this.ReportPropertyChanging("OrderNumber");
                    // OrderNumber is a nullable string with no format check, so null and "" are
                    // both accepted and treated as distinct values.
                    _OrderNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrderNumber");
                }
            }
        }
        private global::System.String _OrderNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
        public global::System.String OrderLineNumbers
        {
            get
            {
                return _OrderLineNumbers;
            }
            set
            {
                if (_OrderLineNumbers != value)
                {
                    this.ReportPropertyChanging("OrderLineNumbers");
                    // Replacing OrderLineNumbers is reported as one change to the whole string,
                    // with no per-line notification.
                    _OrderLineNumbers = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrderLineNumbers");
                }
            }
        }
        private global::System.String _OrderLineNumbers;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                if (_MasterCustomerId != value)
                {
                    this.ReportPropertyChanging("MasterCustomerId");
                    // MasterCustomerId is stored as given, and nothing compares it with
                    // ShipMasterCustomerID on the input lines.
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)] 
        [DataMember()]
        public Nullable<global::System.Boolean> operationResult
        {
            // operationResult can be null, true or false. Null appears only when nothing set it or
            // it was cleared directly, since the factory always stores a value.
            get
            {
                return _operationResult;
            }
            set
            {
                // false→true and false→null are both reported as changes; true→true and null→null
                // are not.
                if (_operationResult != value)
                {
                    this.ReportPropertyChanging("operationResult");
                    // The nullable Boolean overload passes null through, so clearing the flag is
                    // stored as null rather than false.
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayAttribute("CreateOrderVI")]
        [XmlArrayItemAttribute("ValidationIssue", Type=typeof(ValidationIssue))]
        [SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "CreateOrderOutputCreateOrderVIToValidationIssue", "ValidationIssue")] 
        [DataMember()]
        public global::System.Data.Objects.DataClasses.EntityCollection<ValidationIssue> CreateOrderVI
        {
            // Returns the EntityCollection of ValidationIssue linked to this output through the
            // relationship manager. For XmlSerializer, the items are written inside a
            // CreateOrderVI element, each named ValidationIssue.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<ValidationIssue>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateOrderOutputCreateOrderVIToValidationIssue", "ValidationIssue");
            }
            set
            {
                // A null assignment is ignored and leaves the current collection attached. A
                // non-null collection is initialized under the same relationship and role names
                // that the getter uses.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<ValidationIssue>("Milerel.DataServices.EF.Model.OBNORA.DataModel.CreateOrderOutputCreateOrderVIToValidationIssue", "ValidationIssue", value);
                }
            }
        }
    }
    #endregion
}

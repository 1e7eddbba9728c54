/*
 * Describes, as an Entity Framework entity, one sub-line of an order line to be created. It holds
 * the product and quantity, shipping recipient and address, rate and promotion codes, monetary
 * amounts and a back-order flag. Each scalar setter compares the new value with the stored field
 * and acts only on a difference, wrapping the store in change-tracking notifications and passing
 * the value through SetValidValue. The sub-line is tied to a single CreateOrderLineInput through a
 * relationship kept by the entity's relationship manager. That relationship is exposed twice, once
 * as the related object and once as its EntityReference. The static factory fills every scalar
 * through those setters.
 */
using System;
using System.ComponentModel;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using System.Data.Objects.DataClasses;
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// IsReference=true makes DataContractSerializer write each instance once per graph and refer
    /// back to it afterwards, so an object met again, for example through SubOrderLines, is not
    /// copied; EdmEntityType binds the class to the model entity type of the same name.
    /// </summary>
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CreateSubOrderLineInput")]
    public class CreateSubOrderLineInput: Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Primitive Properties
        /// <summary>
        /// Entity key: it identifies the instance within a context and is non-nullable, so the
        /// setter passes false to SetValidValue and a null key throws a ConstraintException before
        /// the field changes.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Content comparison of strings: assigning an equal string fires nothing, so
                // reassigning the current key has no effect on tracking.
                if (_InternalKey != value)
                {
                    // Changing fires while the old value is still stored and changed fires after
                    // the new one is in place; the tracker relies on this bracket, so any new
                    // logic in a setter belongs between the two calls or outside them, never in
                    // place of either.
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private string _InternalKey;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string NavigationKey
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
                    // Passing true lets null through unchanged, as for every other string property
                    // in this class except InternalKey.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
    
        /// <summary>
        /// Non-nullable long: a new instance holds 0 until set, and assigning 0 to such an instance
        /// counts as no change and fires nothing.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=false)]
        [DataMember()]
        public long ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    // For value types SetValidValue performs no range check, so any long value is
                    // stored as given.
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        private long _ProductId;
    
        /// <summary>
        /// Nullable short: it holds -32768 to 32767 or null; the factory takes a plain short and
        /// therefore never leaves it null.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<short> Quantity
        {
            get
            {
                return _Quantity;
            }
            set
            {
                // Lifted comparison: null to null fires nothing, null to 0 fires both
                // notifications, and 2 to 2 fires nothing.
                if (_Quantity != value)
                {
                    ReportPropertyChanging("Quantity");
                    _Quantity = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Quantity");
                }
            }
        }
        private Nullable<short> _Quantity;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string ShipMasterCustomerID
        {
            get
            {
                return _ShipMasterCustomerID;
            }
            set
            {
                // The shipping customer, sub-customer, address id and address type code are stored
                // independently; no setter checks one against another.
                if (_ShipMasterCustomerID != value)
                {
                    ReportPropertyChanging("ShipMasterCustomerID");
                    _ShipMasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerID");
                }
            }
        }
        private string _ShipMasterCustomerID;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<short> ShipSubCustomerID
        {
            get
            {
                return _ShipSubCustomerID;
            }
            set
            {
                if (_ShipSubCustomerID != value)
                {
                    ReportPropertyChanging("ShipSubCustomerID");
                    _ShipSubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerID");
                }
            }
        }
        private Nullable<short> _ShipSubCustomerID;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<int> ShipAddressID
        {
            get
            {
                return _ShipAddressID;
            }
            set
            {
                if (_ShipAddressID != value)
                {
                    ReportPropertyChanging("ShipAddressID");
                    _ShipAddressID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipAddressID");
                }
            }
        }
        private Nullable<int> _ShipAddressID;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string ShipAddressTypeCode
        {
            get
            {
                return _ShipAddressTypeCode;
            }
            set
            {
                if (_ShipAddressTypeCode != value)
                {
                    ReportPropertyChanging("ShipAddressTypeCode");
                    _ShipAddressTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipAddressTypeCode");
                }
            }
        }
        private string _ShipAddressTypeCode;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string RateStructure
        {
            get
            {
                return _RateStructure;
            }
            set
            {
                if (_RateStructure != value)
                {
                    ReportPropertyChanging("RateStructure");
                    _RateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
                }
            }
        }
        private string _RateStructure;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string RateCode
        {
            get
            {
                return _RateCode;
            }
            set
            {
                if (_RateCode != value)
                {
                    ReportPropertyChanging("RateCode");
                    _RateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCode");
                }
            }
        }
        private string _RateCode;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string BeginDate
        {
            get
            {
                return _BeginDate;
            }
            set
            {
                // BeginDate and EndDate are held as strings, so the text passed in is stored
                // unparsed and compared as text; two spellings of one date count as a change.
                if (_BeginDate != value)
                {
                    ReportPropertyChanging("BeginDate");
                    _BeginDate = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BeginDate");
                }
            }
        }
        private string _BeginDate;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                if (_EndDate != value)
                {
                    ReportPropertyChanging("EndDate");
                    _EndDate = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EndDate");
                }
            }
        }
        private string _EndDate;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string CouponCode
        {
            get
            {
                return _CouponCode;
            }
            set
            {
                if (_CouponCode != value)
                {
                    ReportPropertyChanging("CouponCode");
                    _CouponCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CouponCode");
                }
            }
        }
        private string _CouponCode;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string DiscountCode
        {
            get
            {
                return _DiscountCode;
            }
            set
            {
                if (_DiscountCode != value)
                {
                    ReportPropertyChanging("DiscountCode");
                    _DiscountCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DiscountCode");
                }
            }
        }
        private string _DiscountCode;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string ShipViaCode
        {
            get
            {
                return _ShipViaCode;
            }
            set
            {
                if (_ShipViaCode != value)
                {
                    ReportPropertyChanging("ShipViaCode");
                    _ShipViaCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipViaCode");
                }
            }
        }
        private string _ShipViaCode;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string MarketCode
        {
            get
            {
                return _MarketCode;
            }
            set
            {
                if (_MarketCode != value)
                {
                    ReportPropertyChanging("MarketCode");
                    _MarketCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MarketCode");
                }
            }
        }
        private string _MarketCode;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string ListCode
        {
            get
            {
                return _ListCode;
            }
            set
            {
                if (_ListCode != value)
                {
                    ReportPropertyChanging("ListCode");
                    _ListCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ListCode");
                }
            }
        }
        private string _ListCode;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public string KeyCode
        {
            get
            {
                return _KeyCode;
            }
            set
            {
                if (_KeyCode != value)
                {
                    ReportPropertyChanging("KeyCode");
                    _KeyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("KeyCode");
                }
            }
        }
        private string _KeyCode;
    
        /// <summary>
        /// The three amounts are nullable decimals, where null is distinct from 0m, so a
        /// factory-made instance given 0 holds 0m rather than null.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<decimal> DiscountAmount
        {
            get
            {
                return _DiscountAmount;
            }
            set
            {
                if (_DiscountAmount != value)
                {
                    ReportPropertyChanging("DiscountAmount");
                    _DiscountAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DiscountAmount");
                }
            }
        }
        private Nullable<decimal> _DiscountAmount;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<decimal> ShippingAmount
        {
            get
            {
                return _ShippingAmount;
            }
            set
            {
                if (_ShippingAmount != value)
                {
                    ReportPropertyChanging("ShippingAmount");
                    _ShippingAmount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShippingAmount");
                }
            }
        }
        private Nullable<decimal> _ShippingAmount;
    
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<decimal> BaseUnitPrice
        {
            get
            {
                return _BaseUnitPrice;
            }
            set
            {
                if (_BaseUnitPrice != value)
                {
                    ReportPropertyChanging("BaseUnitPrice");
                    _BaseUnitPrice = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BaseUnitPrice");
                }
            }
        }
        private Nullable<decimal> _BaseUnitPrice;
    
        /// <summary>
        /// Three-state: null on a newly constructed instance, and true or false once set; the
        /// factory always supplies true or false.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<bool> AllowBackOrder
        {
            get
            {
                return _AllowBackOrder;
            }
            set
            {
                if (_AllowBackOrder != value)
                {
                    ReportPropertyChanging("AllowBackOrder");
                    _AllowBackOrder = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowBackOrder");
                }
            }
        }
        private Nullable<bool> _AllowBackOrder;

        #endregion

        #region Navigation Properties

        /// <summary>
        /// Navigation to the single CreateOrderLineInput this sub-line belongs to, since the code
        /// returns one object despite the plural name. It is a data contract member but is ignored
        /// by XmlSerializer and SOAP encoding, so XML output of this entity carries no parent
        /// object.
        /// </summary>
        [XmlIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.Base.DataModel", "CreateOrderLineInputSubOrderLinesToCreateSubOrderLineInput", "CreateOrderLineInput")]
        [SoapIgnore()]
        public CreateOrderLineInput SubOrderLines
        {
            // Reads the Value of the EntityReference for the association, which is null when no
            // related object is attached to this end.
            get { return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.CreateOrderLineInput>("Milerel.DataServices.EF.Model.Base.DataModel.CreateOrderLineInputSubOrderLinesToCreateSubOrderLineInput", "CreateOrderLineInput").Value; }
            // Assigning Value adds or replaces the relationship on the same EntityReference that
            // SubOrderLinesReference exposes, so both properties always show one related object;
            // assigning null removes the relationship.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.CreateOrderLineInput>("Milerel.DataServices.EF.Model.Base.DataModel.CreateOrderLineInputSubOrderLinesToCreateSubOrderLineInput", "CreateOrderLineInput").Value = value;
            }
        }

        /// <summary>
        /// Exposes the EntityReference itself, for example to read its EntityKey or call Load;
        /// Browsable(false) hides it from designer property grids.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<Milerel.DataServices.EF.Model.Base.DataModel.CreateOrderLineInput> SubOrderLinesReference
        {
            get
            {
                // Uses the same association and role strings as SubOrderLines; they must stay
                // identical in both properties and match the model, or the two properties would
                // address different relationships or fail.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.CreateOrderLineInput>("Milerel.DataServices.EF.Model.Base.DataModel.CreateOrderLineInputSubOrderLinesToCreateSubOrderLineInput", "CreateOrderLineInput");
            }
            set
            {
                // Null is ignored. A non-null reference goes to InitializeRelatedReference, which
                // expects one created with the default constructor, such as a deserializer
                // produces, and not yet tied to another entity.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.CreateOrderLineInput>("Milerel.DataServices.EF.Model.Base.DataModel.CreateOrderLineInputSubOrderLinesToCreateSubOrderLineInput", "CreateOrderLineInput", value);
                }
            }
        }

        #endregion

        #region Factory Method
        /// <summary>
        /// Create a new CreateSubOrderLineInput object.
        /// </summary>
        public static CreateSubOrderLineInput CreateCreateSubOrderLineInput(string InternalKey, string NavigationKey, long ProductId, short Quantity, string ShipMasterCustomerID, short ShipSubCustomerID, int ShipAddressID, string ShipAddressTypeCode, string RateStructure, string RateCode, string BeginDate, string EndDate, string CouponCode, string DiscountCode, string ShipViaCode, string MarketCode, string ListCode, string KeyCode, decimal DiscountAmount, decimal ShippingAmount, decimal BaseUnitPrice, bool AllowBackOrder)
        {
            // Builds through the setters so each value gets the same checks and notifications; for
            // example, passing ProductId 0 fires no notification, because the field of a new
            // instance already holds 0.
            CreateSubOrderLineInput createSubOrderLineInput = new CreateSubOrderLineInput();
            // The key is set first, so a null InternalKey throws a ConstraintException before
            // anything else is assigned, and no instance is returned.
            createSubOrderLineInput.InternalKey = InternalKey;
            createSubOrderLineInput.NavigationKey = NavigationKey;
            createSubOrderLineInput.ProductId = ProductId;
            // The plain short, int, decimal and bool arguments widen to the nullable properties,
            // so Quantity, the ship identifiers, the amounts and AllowBackOrder are all non-null
            // on return; passing Quantity 3 gives Quantity.HasValue true and Value 3.
            createSubOrderLineInput.Quantity = Quantity;
            createSubOrderLineInput.ShipMasterCustomerID = ShipMasterCustomerID;
            createSubOrderLineInput.ShipSubCustomerID = ShipSubCustomerID;
            createSubOrderLineInput.ShipAddressID = ShipAddressID;
            createSubOrderLineInput.ShipAddressTypeCode = ShipAddressTypeCode;
            createSubOrderLineInput.RateStructure = RateStructure;
            createSubOrderLineInput.RateCode = RateCode;
            createSubOrderLineInput.BeginDate = BeginDate;
            createSubOrderLineInput.EndDate = EndDate;
            // The code strings allow null, so a caller may pass null for any code it does not use.
            createSubOrderLineInput.CouponCode = CouponCode;
            createSubOrderLineInput.DiscountCode = DiscountCode;
            createSubOrderLineInput.ShipViaCode = ShipViaCode;
            createSubOrderLineInput.MarketCode = MarketCode;
            createSubOrderLineInput.ListCode = ListCode;
            createSubOrderLineInput.KeyCode = KeyCode;
            createSubOrderLineInput.DiscountAmount = DiscountAmount;
            createSubOrderLineInput.ShippingAmount = ShippingAmount;
            createSubOrderLineInput.BaseUnitPrice = BaseUnitPrice;
            createSubOrderLineInput.AllowBackOrder = AllowBackOrder;
            // The returned instance has no related CreateOrderLineInput; SubOrderLines stays null
            // until one is assigned.
            return createSubOrderLineInput;
        }
        #endregion
    }
}

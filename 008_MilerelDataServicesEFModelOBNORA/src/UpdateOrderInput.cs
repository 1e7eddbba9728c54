/*
 * Holds a string entity key, an order number, product numbers, a quantity, four optional code
 * strings and an author string as an Entity Framework entity mapped to the UpdateOrderInput type.
 * CreateUpdateOrderInput builds an instance by assigning every value through the public property
 * setters, so construction goes through the same checks and notifications as any later assignment.
 * Each setter compares the new value with its backing field and does nothing when they are equal.
 * Otherwise it calls ReportPropertyChanging, stores the value through
 * StructuralObject.SetValidValue, then calls ReportPropertyChanged. The class attributes mark it
 * for DataContract serialization with object references kept, and for binary serialization.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="UpdateOrderInput")]
    [DataContract(IsReference=true)]
    [Serializable()]
    public class UpdateOrderInput : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new UpdateOrderInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="SubProductID">Initial value of the SubProductID property.</param>
        /// <param name="Quantity">Initial value of the Quantity property.</param>
        /// <param name="MarketCode">Initial value of the MarketCode property.</param>
        /// <param name="ListCode">Initial value of the ListCode property.</param>
        /// <param name="KeyCode">Initial value of the KeyCode property.</param>
        /// <param name="CouponCode">Initial value of the CouponCode property.</param>
        /// <param name="ParentProductID">Initial value of the ParentProductID property.</param>
        /// <param name="RelatedLineNumber">Initial value of the RelatedLineNumber property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static UpdateOrderInput CreateUpdateOrderInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String OrderNumber, global::System.Int32 SubProductID, global::System.Int32 Quantity, global::System.String MarketCode, global::System.String ListCode, global::System.String KeyCode, global::System.String CouponCode, global::System.Int32 ParentProductID, global::System.Int32 RelatedLineNumber, global::System.String AddedOrModifiedBy)
        {
            // The object comes from the parameterless constructor and is then filled through the
            // setters rather than the backing fields, so every value passes the equality check and
            // SetValidValue. Because every field starts at its default, a null string passed here
            // equals the null field and is skipped, so a null InternalKey leaves the key null
            // without raising an exception.
            UpdateOrderInput updateOrderInput = new UpdateOrderInput();
            updateOrderInput.InternalKey = InternalKey;
            updateOrderInput.NavigationKey = NavigationKey;
            updateOrderInput.OrderNumber = OrderNumber;
            updateOrderInput.SubProductID = SubProductID;
            // Quantity, ParentProductID and RelatedLineNumber are taken as plain Int32 and widened
            // to Nullable<Int32>, so an object from this factory always has them set; passing 0
            // stores 0, not null. To get null, assign the property after creation.
            updateOrderInput.Quantity = Quantity;
            updateOrderInput.MarketCode = MarketCode;
            updateOrderInput.ListCode = ListCode;
            updateOrderInput.KeyCode = KeyCode;
            updateOrderInput.CouponCode = CouponCode;
            updateOrderInput.ParentProductID = ParentProductID;
            updateOrderInput.RelatedLineNumber = RelatedLineNumber;
            updateOrderInput.AddedOrModifiedBy = AddedOrModifiedBy;
            return updateOrderInput;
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
                // String != compares contents, not references, so assigning a string equal to the
                // current one, such as "K1" over "K1", skips both notifications and leaves the
                // field as it was.
                if (_InternalKey != value)
                {
                    // Changing is raised while the field still holds the old value and Changed
                    // only after the new value is stored, so code reacting to the first call reads
                    // the old value through the getter and code reacting to the second reads the
                    // new one.
                    ReportPropertyChanging("InternalKey");
                    // With false, SetValidValue rejects null with a ConstraintException. This line
                    // is reached only when the value differs from the field, so replacing "K1"
                    // with null throws, while null over a null field never gets here. Empty
                    // strings pass.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; null until a non-null value is first assigned.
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
                    // With true, null passes, so NavigationKey can be cleared by assigning null.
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
                    ReportPropertyChanging("OrderNumber");
                    _OrderNumber = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderNumber");
                }
            }
        }
        private global::System.String _OrderNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.Int32 SubProductID
        {
            get
            {
                return _SubProductID;
            }
            set
            {
                // Int32 values compare by value, so assigning the current number again raises no
                // notifications.
                if (_SubProductID != value)
                {
                    ReportPropertyChanging("SubProductID");
                    // The Int32 overload of SetValidValue returns its argument as is; there is no
                    // range check, so 0 and negative numbers are stored as given.
                    _SubProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubProductID");
                }
            }
        }
        private global::System.Int32 _SubProductID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> Quantity
        {
            get
            {
                return _Quantity;
            }
            set
            {
                // The lifted != on Nullable<Int32> treats two nulls as equal and null as different
                // from every number. Null over null is skipped, while null to 0, or 3 to null,
                // raises the notification pair.
                if (_Quantity != value)
                {
                    ReportPropertyChanging("Quantity");
                    // The nullable overload accepts null as well as any number, so the setter
                    // places no not-null rule on Quantity.
                    _Quantity = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Quantity");
                }
            }
        }
        private Nullable<global::System.Int32> _Quantity;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MarketCode
        {
            get
            {
                return _MarketCode;
            }
            set
            {
                // The comparison is case-sensitive, so changing "ab" to "AB" counts as a change
                // and is reported.
                if (_MarketCode != value)
                {
                    ReportPropertyChanging("MarketCode");
                    // MarketCode, ListCode, KeyCode and CouponCode all follow this pattern: null,
                    // the empty string and any other text are stored unchanged.
                    _MarketCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MarketCode");
                }
            }
        }
        private global::System.String _MarketCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ListCode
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
        private global::System.String _ListCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String KeyCode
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
        private global::System.String _KeyCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CouponCode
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
        private global::System.String _CouponCode;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> ParentProductID
        {
            get
            {
                return _ParentProductID;
            }
            set
            {
                // With the field at 5, assigning 5 does nothing. Assigning 6 raises
                // ParentProductID changing and changed once each, and assigning null afterwards
                // raises them again and stores null.
                if (_ParentProductID != value)
                {
                    ReportPropertyChanging("ParentProductID");
                    _ParentProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ParentProductID");
                }
            }
        }
        private Nullable<global::System.Int32> _ParentProductID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> RelatedLineNumber
        {
            get
            {
                return _RelatedLineNumber;
            }
            set
            {
                if (_RelatedLineNumber != value)
                {
                    ReportPropertyChanging("RelatedLineNumber");
                    // Stored as given; the setter checks no relation between this number and any
                    // other line.
                    _RelatedLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RelatedLineNumber");
                }
            }
        }
        private Nullable<global::System.Int32> _RelatedLineNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                if (_AddedOrModifiedBy != value)
                {
                    ReportPropertyChanging("AddedOrModifiedBy");
                    // Null passes here, so AddedOrModifiedBy can be cleared after creation. A null
                    // from the factory is skipped by the check above and leaves the field null.
                    _AddedOrModifiedBy = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                }
            }
        }
        private global::System.String _AddedOrModifiedBy;

        #endregion

    }
}

/*
 * Holds the input for creating one order as an Entity Framework entity: ship-to and bill-to
 * customer and address identifiers, rate, coupon, shipping and marketing codes, the user who added
 * or changed it, and a collection of order lines. A static factory fills every scalar property in
 * one call, and each property can also be set on its own later. Every scalar setter runs the same
 * steps: it skips an unchanged value, calls a partial Changing hook with the new value, reports
 * the change, stores the value through StructuralObject.SetValidValue, reports it again and calls
 * a partial Changed hook. The order lines have no field of their own and are reached through the
 * entity's relationship manager.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    #region CreateOrderInput
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CreateOrderInput")]
    public partial class CreateOrderInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new CreateOrderInput object.
        /// </summary>
        public static CreateOrderInput CreateCreateOrderInput(string InternalKey, string NavigationKey, string ShipMasterCustomerID, global::System.Int16 ShipSubCustomerID, global::System.Int32 ShipAddressID, string ShipAddressTypeCode, string BillMasterCustomerID, global::System.Int16 BillSubCustomerID, global::System.Int32 BillAddressID, string BillAddressTypeCode, string RateStructure, string RateCode, string CouponCode, string ShipViaCode, string MarketCode, string ListCode, string KeyCode, string AddedOrModifiedBy)
        {
            // The object starts with every field at its default (null strings and null nullable
            // numbers), so each assignment below goes through a property setter and fires that
            // property's hooks and change reports.
            CreateOrderInput createOrderInput = new CreateOrderInput();
            // InternalKey is the only entity key and the only setter that passes false to
            // SetValidValue, so a null key here makes the factory throw before any later property
            // is set.
            createOrderInput.InternalKey = InternalKey;
            createOrderInput.NavigationKey = NavigationKey;
            createOrderInput.ShipMasterCustomerID = ShipMasterCustomerID;
            // The factory takes plain Int16 and Int32 for the sub-customer and address IDs and
            // converts them implicitly to the nullable property types. An object built here
            // therefore always has these four values set, for example ShipSubCustomerID 0 becomes
            // a stored 0 and not null.
            createOrderInput.ShipSubCustomerID = ShipSubCustomerID;
            createOrderInput.ShipAddressID = ShipAddressID;
            createOrderInput.ShipAddressTypeCode = ShipAddressTypeCode;
            createOrderInput.BillMasterCustomerID = BillMasterCustomerID;
            createOrderInput.BillSubCustomerID = BillSubCustomerID;
            createOrderInput.BillAddressID = BillAddressID;
            createOrderInput.BillAddressTypeCode = BillAddressTypeCode;
            createOrderInput.RateStructure = RateStructure;
            createOrderInput.RateCode = RateCode;
            createOrderInput.CouponCode = CouponCode;
            createOrderInput.ShipViaCode = ShipViaCode;
            createOrderInput.MarketCode = MarketCode;
            createOrderInput.ListCode = ListCode;
            createOrderInput.KeyCode = KeyCode;
            // Order lines are not a factory parameter. They are added afterwards through the
            // OrderLines collection.
            createOrderInput.AddedOrModifiedBy = AddedOrModifiedBy;
            // The new object is not attached to any context here, so adding it to one is left to
            // the caller.
            return createOrderInput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares contents, so assigning an equal string, for example "A" over
                // "A", skips the hooks and both change reports. Assigning null over null is
                // skipped too.
                if (_InternalKey != value)
                {
                    // The Changing hook runs while the field still holds the old value, so an
                    // implementation can compare _InternalKey with the incoming value. With no
                    // implementation in another part of this partial class, the call does nothing.
                    OnInternalKeyChanging(value);
                    // The name passed to both reporting calls must spell the property exactly as
                    // declared, because it is a plain string and a wrong name is not caught when
                    // the code is built.
                    ReportPropertyChanging("InternalKey");
                    // With false as the second argument SetValidValue rejects null, so a null key
                    // throws a ConstraintException here after the change has been reported as
                    // starting but before the field or the Changed hook is touched.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // The Changed hook runs only after the new value is stored and reported, so it
                    // sees the final state.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key. It is read and written only through the property, so
        /// the change reports stay in step with the stored value.
        /// </summary>
        private string _InternalKey;
        /// <summary>
        /// Partial hook declarations: another part of this partial class may implement them to
        /// check or react to a new key. Partial methods return void, so a hook cannot replace the
        /// value. It can only throw or act on the side.
        /// </summary>
        partial void OnInternalKeyChanging(string value);
        partial void OnInternalKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Same equality guard as the key: an unchanged value produces no hooks and no
                // reports.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets SetValidValue store null, so clearing NavigationKey is
                    // allowed. The string setters below all pass true in the same way.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private string _NavigationKey;
        partial void OnNavigationKeyChanging(string value);
        partial void OnNavigationKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string ShipMasterCustomerID
        {
            get
            {
                return _ShipMasterCustomerID;
            }
            set
            {
                // The guard, hook and report order here is the same as for InternalKey.
                if (_ShipMasterCustomerID != value)
                {
                    OnShipMasterCustomerIDChanging(value);
                    ReportPropertyChanging("ShipMasterCustomerID");
                    // This setter passes true, so a null ShipMasterCustomerID is stored without an
                    // exception from SetValidValue.
                    _ShipMasterCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerID");
                    OnShipMasterCustomerIDChanged();
                }
            }
        }
        private string _ShipMasterCustomerID;
        partial void OnShipMasterCustomerIDChanging(string value);
        partial void OnShipMasterCustomerIDChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int16> ShipSubCustomerID
        {
            get
            {
                return _ShipSubCustomerID;
            }
            set
            {
                // On Nullable<Int16> the != operator is lifted: null against 5 counts as different
                // and null against null as equal, so clearing an already-null value does nothing.
                if (_ShipSubCustomerID != value)
                {
                    OnShipSubCustomerIDChanging(value);
                    ReportPropertyChanging("ShipSubCustomerID");
                    // The nullable overload of SetValidValue takes no nullability flag, and the
                    // value, null or a number, is stored as given.
                    _ShipSubCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerID");
                    OnShipSubCustomerIDChanged();
                }
            }
        }
        /// <summary>
        /// Null here means no sub-customer value has been set. Objects from the factory never start
        /// with null in this field.
        /// </summary>
        private global::System.Nullable<global::System.Int16> _ShipSubCustomerID;
        partial void OnShipSubCustomerIDChanging(global::System.Nullable<global::System.Int16> value);
        partial void OnShipSubCustomerIDChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> ShipAddressID
        {
            get
            {
                return _ShipAddressID;
            }
            set
            {
                // Same lifted comparison as ShipSubCustomerID: changing 10 to 10 is skipped, while
                // 10 to null or null to 10 goes through the full sequence.
                if (_ShipAddressID != value)
                {
                    OnShipAddressIDChanging(value);
                    ReportPropertyChanging("ShipAddressID");
                    _ShipAddressID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipAddressID");
                    OnShipAddressIDChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _ShipAddressID;
        partial void OnShipAddressIDChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnShipAddressIDChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    OnShipAddressTypeCodeChanging(value);
                    ReportPropertyChanging("ShipAddressTypeCode");
                    _ShipAddressTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipAddressTypeCode");
                    OnShipAddressTypeCodeChanged();
                }
            }
        }
        private string _ShipAddressTypeCode;
        partial void OnShipAddressTypeCodeChanging(string value);
        partial void OnShipAddressTypeCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string BillMasterCustomerID
        {
            get
            {
                return _BillMasterCustomerID;
            }
            set
            {
                // The bill-to properties below mirror the ship-to ones in type and setter steps,
                // so a change to one group's checking usually belongs in the other as well.
                if (_BillMasterCustomerID != value)
                {
                    OnBillMasterCustomerIDChanging(value);
                    ReportPropertyChanging("BillMasterCustomerID");
                    _BillMasterCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillMasterCustomerID");
                    OnBillMasterCustomerIDChanged();
                }
            }
        }
        private string _BillMasterCustomerID;
        partial void OnBillMasterCustomerIDChanging(string value);
        partial void OnBillMasterCustomerIDChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int16> BillSubCustomerID
        {
            get
            {
                return _BillSubCustomerID;
            }
            set
            {
                // Nullable comparison as for ShipSubCustomerID. Only a real change to the
                // sub-customer number fires the hooks.
                if (_BillSubCustomerID != value)
                {
                    OnBillSubCustomerIDChanging(value);
                    ReportPropertyChanging("BillSubCustomerID");
                    _BillSubCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillSubCustomerID");
                    OnBillSubCustomerIDChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int16> _BillSubCustomerID;
        partial void OnBillSubCustomerIDChanging(global::System.Nullable<global::System.Int16> value);
        partial void OnBillSubCustomerIDChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> BillAddressID
        {
            get
            {
                return _BillAddressID;
            }
            set
            {
                if (_BillAddressID != value)
                {
                    OnBillAddressIDChanging(value);
                    ReportPropertyChanging("BillAddressID");
                    _BillAddressID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BillAddressID");
                    OnBillAddressIDChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _BillAddressID;
        partial void OnBillAddressIDChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnBillAddressIDChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string BillAddressTypeCode
        {
            get
            {
                return _BillAddressTypeCode;
            }
            set
            {
                if (_BillAddressTypeCode != value)
                {
                    OnBillAddressTypeCodeChanging(value);
                    ReportPropertyChanging("BillAddressTypeCode");
                    _BillAddressTypeCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BillAddressTypeCode");
                    OnBillAddressTypeCodeChanged();
                }
            }
        }
        private string _BillAddressTypeCode;
        partial void OnBillAddressTypeCodeChanging(string value);
        partial void OnBillAddressTypeCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string RateStructure
        {
            get
            {
                return _RateStructure;
            }
            set
            {
                // The rate, coupon, shipping and marketing code properties from here to KeyCode
                // share one pattern: nullable strings stored through SetValidValue with true,
                // guarded by content equality.
                if (_RateStructure != value)
                {
                    OnRateStructureChanging(value);
                    ReportPropertyChanging("RateStructure");
                    _RateStructure = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
                    OnRateStructureChanged();
                }
            }
        }
        private string _RateStructure;
        partial void OnRateStructureChanging(string value);
        partial void OnRateStructureChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string RateCode
        {
            get
            {
                return _RateCode;
            }
            set
            {
                // Changing RateCode from "R1" to "R2" calls OnRateCodeChanging("R2") while
                // _RateCode is still "R1", then stores "R2" and calls OnRateCodeChanged.
                if (_RateCode != value)
                {
                    OnRateCodeChanging(value);
                    ReportPropertyChanging("RateCode");
                    _RateCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCode");
                    OnRateCodeChanged();
                }
            }
        }
        private string _RateCode;
        partial void OnRateCodeChanging(string value);
        partial void OnRateCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string CouponCode
        {
            get
            {
                return _CouponCode;
            }
            set
            {
                // An empty string and null count as different here, so switching CouponCode
                // between them fires the hooks and reports each time.
                if (_CouponCode != value)
                {
                    OnCouponCodeChanging(value);
                    ReportPropertyChanging("CouponCode");
                    _CouponCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CouponCode");
                    OnCouponCodeChanged();
                }
            }
        }
        private string _CouponCode;
        partial void OnCouponCodeChanging(string value);
        partial void OnCouponCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string ShipViaCode
        {
            get
            {
                return _ShipViaCode;
            }
            set
            {
                // ShipViaCode has no link in this class to the ship-to address fields. Each is set
                // and reported on its own.
                if (_ShipViaCode != value)
                {
                    OnShipViaCodeChanging(value);
                    ReportPropertyChanging("ShipViaCode");
                    _ShipViaCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipViaCode");
                    OnShipViaCodeChanged();
                }
            }
        }
        private string _ShipViaCode;
        partial void OnShipViaCodeChanging(string value);
        partial void OnShipViaCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string MarketCode
        {
            get
            {
                return _MarketCode;
            }
            set
            {
                // MarketCode, ListCode and KeyCode are independent strings. Setting one never
                // touches the others.
                if (_MarketCode != value)
                {
                    OnMarketCodeChanging(value);
                    ReportPropertyChanging("MarketCode");
                    _MarketCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MarketCode");
                    OnMarketCodeChanged();
                }
            }
        }
        private string _MarketCode;
        partial void OnMarketCodeChanging(string value);
        partial void OnMarketCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string ListCode
        {
            get
            {
                return _ListCode;
            }
            set
            {
                // The unchanged-value guard keeps repeated assignments of the same list code from
                // producing change reports.
                if (_ListCode != value)
                {
                    OnListCodeChanging(value);
                    ReportPropertyChanging("ListCode");
                    _ListCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ListCode");
                    OnListCodeChanged();
                }
            }
        }
        private string _ListCode;
        partial void OnListCodeChanging(string value);
        partial void OnListCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string KeyCode
        {
            get
            {
                return _KeyCode;
            }
            set
            {
                // Same guard and steps as the other code properties. KeyCode is not the entity
                // key. InternalKey is.
                if (_KeyCode != value)
                {
                    OnKeyCodeChanging(value);
                    ReportPropertyChanging("KeyCode");
                    _KeyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("KeyCode");
                    OnKeyCodeChanged();
                }
            }
        }
        private string _KeyCode;
        partial void OnKeyCodeChanging(string value);
        partial void OnKeyCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public string AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                // AddedOrModifiedBy is set like any other value. Nothing in this class fills it on
                // its own when other properties change.
                if (_AddedOrModifiedBy != value)
                {
                    OnAddedOrModifiedByChanging(value);
                    ReportPropertyChanging("AddedOrModifiedBy");
                    // Null is allowed here, so a factory call that passes null leaves the field
                    // null without an error.
                    _AddedOrModifiedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                    OnAddedOrModifiedByChanged();
                }
            }
        }
        /// <summary>
        /// Last scalar backing field. Together with the others it forms the serialized state marked
        /// with DataMember, while OrderLines is serialized through its property.
        /// </summary>
        private string _AddedOrModifiedBy;
        partial void OnAddedOrModifiedByChanging(string value);
        partial void OnAddedOrModifiedByChanged();
        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "CreateOrderInputOrderLinesToCreateOrderLineInput", "CreateOrderLineInput")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArrayAttribute(ElementName="OrderLines")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="CreateOrderLineInput", Type=typeof(CreateOrderLineInput))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<CreateOrderLineInput> OrderLines
        {
            // Every read asks the relationship manager for the collection. The same owner and
            // relationship name give back the same collection, so there is no local field that
            // could drift out of step.
            get
            {
                // The relationship name must match the model's full name exactly, including the
                // namespace prefix, and "CreateOrderLineInput" names the target end. A mismatch
                // fails at run time, not when the code is built.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<CreateOrderLineInput>("Milerel.DataServices.EF.Model.Base.DataModel.CreateOrderInputOrderLinesToCreateOrderLineInput", "CreateOrderLineInput");
            }
            // The setter exists so that code assigning the whole property, such as a deserializer,
            // can hand in a collection. It does not replace the contents of a collection that is
            // already in use.
            set
            {
                // A null assignment is ignored, so OrderLines = null neither clears the lines nor
                // throws. A non-null value is passed to InitializeRelatedCollection, which
                // attaches that collection object under the same relationship name the getter
                // uses.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<CreateOrderLineInput>("Milerel.DataServices.EF.Model.Base.DataModel.CreateOrderInputOrderLinesToCreateOrderLineInput", "CreateOrderLineInput", value);
                }
            }
        }
        #endregion

    }
    #endregion

    #endregion
    
}

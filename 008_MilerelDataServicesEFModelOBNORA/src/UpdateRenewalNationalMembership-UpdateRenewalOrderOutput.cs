/*
 * Defines three Entity Framework entity types for a renewal-order update: an input carrying order,
 * shipping and currency fields plus six child collections, a national-membership line that points
 * back to that input, and an output holding two nullable flags besides its keys. Each scalar
 * setter follows one pattern: skip when the value is unchanged, call a partial Changing hook,
 * report the change, validate and store through StructuralObject.SetValidValue, report again, then
 * call a partial Changed hook. Navigation properties hold no fields; they fetch references and
 * collections from the RelationshipManager by association and role name.
 * UpdateRenewalNationalMembership.NationalMemberships and
 * UpdateRenewalOrderInput.NationalMemberships are therefore the two ends of one association and
 * stay in step. Static Create methods build instances by assigning each value through these
 * setters.
 */
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entity Classes
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="UpdateRenewalNationalMembership")]
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class UpdateRenewalNationalMembership : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new UpdateRenewalNationalMembership object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="OrderLineNumber">Initial value of the OrderLineNumber property.</param>
        /// <param name="RateCode">Initial value of the RateCode property.</param>
        /// <param name="RateStructure">Initial value of the RateStructure property.</param>
        public static UpdateRenewalNationalMembership CreateUpdateRenewalNationalMembership(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 OrderLineNumber, global::System.String RateCode, global::System.String RateStructure)
        {
            // The new instance starts with every field at its default, null for strings and
            // nullables. Each value below goes through its property setter, so the same hooks and
            // change reports run during construction as for any later assignment.
            UpdateRenewalNationalMembership UpdateRenewalNationalMembership = new UpdateRenewalNationalMembership();
            // Because _InternalKey starts null, passing null here fails the inequality test in the
            // setter and never reaches SetValidValue. The factory then returns an object with a
            // null key instead of throwing. A non-null key such as "K1" goes through the full
            // path.
            UpdateRenewalNationalMembership.InternalKey = InternalKey;
            UpdateRenewalNationalMembership.NavigationKey = NavigationKey;
            // The parameter is a non-nullable Int32 that converts implicitly to the
            // Nullable<Int32> property, so the factory always stores a number here. 0 is stored as
            // 0, not null; a null OrderLineNumber only comes from leaving it unset or assigning
            // null later.
            UpdateRenewalNationalMembership.OrderLineNumber = OrderLineNumber;
            UpdateRenewalNationalMembership.RateCode = RateCode;
            UpdateRenewalNationalMembership.RateStructure = RateStructure;
            return UpdateRenewalNationalMembership;
        }

        #endregion

        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            // Setter for the entity key. Assigning an equal string does nothing. Otherwise the
            // steps run in a fixed order, so hooks and listeners see the old value before the
            // field changes and the new one after.
            set
            {
                // String != compares by value, ordinally and case-sensitively. "abc" to "ABC"
                // counts as a change and runs the notifications, while another string instance
                // with the same characters does nothing.
                if (_InternalKey != value)
                {
                    // Runs before the field is written, so an implementation of this partial hook
                    // can still read the old _InternalKey. If no other part of the partial class
                    // implements it, the call does nothing.
                    OnInternalKeyChanging(value);
                    // Reports the pending change while the field still holds the old value. For an
                    // attached entity this lets the change tracker record the original value of
                    // this member, and it raises PropertyChanging for listeners.
                    ReportPropertyChanging("InternalKey");
                    // The false argument marks the key as non-nullable. Changing a set key to null
                    // reaches this call and throws a ConstraintException, so the field keeps its
                    // old value. Non-null strings, including empty ones, are stored as given.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Called only after the new value is stored, so the tracker and
                    // PropertyChanged listeners read the final value. For an attached entity, this
                    // step marks the member as modified.
                    ReportPropertyChanged("InternalKey");
                    // Last step, after both reports, so an implementation can react to a value
                    // that is already stored and announced.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the key. It stays null until a non-null value is assigned, and the
        /// getter returns it directly.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Hook pair for the key. Changing receives the incoming value before it is stored; Changed
        /// takes no argument and runs after. Both are optional extension points.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Same unchanged-value guard as the key, but here null is an accepted value.
                // Setting null on a field already holding null does nothing, while changing "N1"
                // to null runs the full sequence.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // The true argument lets null through, so SetValidValue just returns the
                    // value. The IsNullable=true in the attribute above and this argument describe
                    // the same rule and need to agree.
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> OrderLineNumber
        {
            get
            {
                return _OrderLineNumber;
            }
            set
            {
                // For Nullable<Int32> the != operator is lifted: null against null is equal, null
                // against 5 is not, and 5 against 5 is equal. So assigning 5 twice notifies once,
                // and clearing 5 to null notifies.
                if (_OrderLineNumber != value)
                {
                    OnOrderLineNumberChanging(value);
                    ReportPropertyChanging("OrderLineNumber");
                    // The nullable overload applies no null check and returns the value unchanged.
                    // Any Int32, zero and negatives included, or null, is stored.
                    _OrderLineNumber = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("OrderLineNumber");
                    OnOrderLineNumberChanged();
                }
            }
        }
        /// <summary>
        /// Starts null, so a fresh instance has no order line number until one is set. The factory
        /// replaces that with its Int32 argument.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _OrderLineNumber;
        partial void OnOrderLineNumberChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnOrderLineNumberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String RateCode
        {
            get
            {
                return _RateCode;
            }
            set
            {
                if (_RateCode != value)
                {
                    OnRateCodeChanging(value);
                    ReportPropertyChanging("RateCode");
                    // RateCode accepts null, and an empty string is not turned into null. "" and
                    // null remain distinct stored values, and switching between them counts as a
                    // change.
                    _RateCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateCode");
                    OnRateCodeChanged();
                }
            }
        }
        private global::System.String _RateCode;
        partial void OnRateCodeChanging(global::System.String value);
        partial void OnRateCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String RateStructure
        {
            get
            {
                return _RateStructure;
            }
            set
            {
                // RateStructure has no length or format check in this code, so any string or null
                // reaches the field once it differs from the stored one.
                if (_RateStructure != value)
                {
                    OnRateStructureChanging(value);
                    ReportPropertyChanging("RateStructure");
                    _RateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
                    OnRateStructureChanged();
                }
            }
        }
        private global::System.String _RateStructure;
        partial void OnRateStructureChanging(global::System.String value);
        partial void OnRateStructureChanged();

        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "UpdateRenewalOrderInputNationalMembershipsToUpdateRenewalNationalMembership", "UpdateRenewalOrderInput")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public UpdateRenewalOrderInput NationalMemberships
        {
            // Reads the single parent UpdateRenewalOrderInput through the entity reference rather
            // than a field. Value is null when no parent is set, and for a tracked entity also
            // when the parent has not been loaded. XmlIgnore and SoapIgnore keep XML serializers
            // from following this back-link to the parent. The DataContract IsReference setting
            // lets the data contract serializer write the parent once and refer to it.
            get
            {
                // The association name and the role "UpdateRenewalOrderInput" pair with
                // UpdateRenewalOrderInput.NationalMemberships, which names the other role of the
                // same association. That shared name ties a membership line to the collection on
                // its input.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputNationalMembershipsToUpdateRenewalNationalMembership", "UpdateRenewalOrderInput").Value;
            }
            // Assigning Value lets the RelationshipManager fix up both ends. The line is added to
            // the new parent's NationalMemberships collection and removed from the old parent's.
            // Assigning null detaches it from its current parent.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputNationalMembershipsToUpdateRenewalNationalMembership", "UpdateRenewalOrderInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInput> NationalMembershipsReference
        {
            // Exposes the EntityReference object itself, which carries the related EntityKey and
            // supports Load and IsLoaded. Use it when code needs the relationship without going
            // through Value.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputNationalMembershipsToUpdateRenewalNationalMembership", "UpdateRenewalOrderInput");
            }
            set
            {
                // A null assignment is ignored, so the reference object is never cleared through
                // this property. A non-null value goes to InitializeRelatedReference, which
                // attaches an existing EntityReference, as happens when a serializer sets this
                // data member.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputNationalMembershipsToUpdateRenewalNationalMembership", "UpdateRenewalOrderInput", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="UpdateRenewalOrderInput")]
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class UpdateRenewalOrderInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new UpdateRenewalOrderInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="CouponCode">Initial value of the CouponCode property.</param>
        /// <param name="AutoRenew">Initial value of the AutoRenew property.</param>
        /// <param name="OrderNumber">Initial value of the OrderNumber property.</param>
        /// <param name="ShipAddressIdNew">Initial value of the ShipAddressIdNew property.</param>
        /// <param name="ShipMasterCustomerId">Initial value of the ShipMasterCustomerId property.</param>
        /// <param name="ShipSubCustomerId">Initial value of the ShipSubCustomerId property.</param>
        /// <param name="ShipAddressIdOld">Initial value of the ShipAddressIdOld property.</param>
        /// <param name="AddModOperMasterCustomerId">Initial value of the AddModOperMasterCustomerId property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="OrderSessionKey">Initial value of the OrderSessionKey property.</param>
        public static UpdateRenewalOrderInput CreateUpdateRenewalOrderInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CouponCode, global::System.Boolean AutoRenew, global::System.String OrderNumber, global::System.Int64 ShipAddressIdNew, global::System.String ShipMasterCustomerId, global::System.Int32 ShipSubCustomerId, global::System.Int64 ShipAddressIdOld, global::System.String AddModOperMasterCustomerId, global::System.String CurrencyCode, global::System.String OrderSessionKey)
        {
            // Takes twelve positional arguments, several sharing a type: two Int64 address ids and
            // eight strings. Swapping ShipAddressIdNew with ShipAddressIdOld, or any two string
            // arguments, still compiles and stores the values in the wrong properties.
            UpdateRenewalOrderInput UpdateRenewalOrderInput = new UpdateRenewalOrderInput();
            UpdateRenewalOrderInput.InternalKey = InternalKey;
            UpdateRenewalOrderInput.NavigationKey = NavigationKey;
            UpdateRenewalOrderInput.CouponCode = CouponCode;
            // AutoRenew arrives as a plain Boolean, so false is stored as false rather than null.
            // Since the field starts null, even false differs from it and the change is reported.
            UpdateRenewalOrderInput.AutoRenew = AutoRenew;
            UpdateRenewalOrderInput.OrderNumber = OrderNumber;
            // ShipAddressIdNew, like ShipAddressIdOld below, becomes non-null here. An id of 0 is
            // stored as 0; null is reachable only by assigning it afterwards.
            UpdateRenewalOrderInput.ShipAddressIdNew = ShipAddressIdNew;
            UpdateRenewalOrderInput.ShipMasterCustomerId = ShipMasterCustomerId;
            // ShipSubCustomerId is an Int32 while ShipMasterCustomerId above is a string. They are
            // separate properties, and nothing here ties their values together.
            UpdateRenewalOrderInput.ShipSubCustomerId = ShipSubCustomerId;
            UpdateRenewalOrderInput.ShipAddressIdOld = ShipAddressIdOld;
            UpdateRenewalOrderInput.AddModOperMasterCustomerId = AddModOperMasterCustomerId;
            UpdateRenewalOrderInput.CurrencyCode = CurrencyCode;
            UpdateRenewalOrderInput.OrderSessionKey = OrderSessionKey;
            return UpdateRenewalOrderInput;
        }

        #endregion

        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Key setter for the input type. It keeps its own _InternalKey with the same
                // non-null rule, so input keys and membership-line keys are independent fields.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CouponCode
        {
            get
            {
                return _CouponCode;
            }
            set
            {
                // CouponCode is optional: null or any string is accepted. Assigning the code that
                // is already stored skips both hooks and both reports.
                if (_CouponCode != value)
                {
                    OnCouponCodeChanging(value);
                    ReportPropertyChanging("CouponCode");
                    _CouponCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CouponCode");
                    OnCouponCodeChanged();
                }
            }
        }
        private global::System.String _CouponCode;
        partial void OnCouponCodeChanging(global::System.String value);
        partial void OnCouponCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> AutoRenew
        {
            get
            {
                // Returns null until a value is set, so readers of AutoRenew have three cases to
                // handle: null, true and false.
                return _AutoRenew;
            }
            set
            {
                // Lifted comparison on Nullable<Boolean>: null to true and true to false both
                // report a change, while true to true does not.
                if (_AutoRenew != value)
                {
                    OnAutoRenewChanging(value);
                    ReportPropertyChanging("AutoRenew");
                    _AutoRenew = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AutoRenew");
                    OnAutoRenewChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _AutoRenew;
        partial void OnAutoRenewChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnAutoRenewChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrderNumber
        {
            get
            {
                return _OrderNumber;
            }
            set
            {
                // OrderNumber is held as a string, so "0012" and "12" are different values here,
                // and switching between them reports a change.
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> ShipAddressIdNew
        {
            get
            {
                return _ShipAddressIdNew;
            }
            set
            {
                // Int64 ids compare by value through the lifted operator. Assigning the same id
                // again, say 42 over 42, does nothing.
                if (_ShipAddressIdNew != value)
                {
                    OnShipAddressIdNewChanging(value);
                    ReportPropertyChanging("ShipAddressIdNew");
                    _ShipAddressIdNew = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipAddressIdNew");
                    OnShipAddressIdNewChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ShipAddressIdNew;
        partial void OnShipAddressIdNewChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnShipAddressIdNewChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ShipMasterCustomerId
        {
            get
            {
                return _ShipMasterCustomerId;
            }
            set
            {
                // ShipMasterCustomerId compares as an ordinal string, so leading or trailing
                // spaces make it a different value to this guard.
                if (_ShipMasterCustomerId != value)
                {
                    OnShipMasterCustomerIdChanging(value);
                    ReportPropertyChanging("ShipMasterCustomerId");
                    _ShipMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipMasterCustomerId");
                    OnShipMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _ShipMasterCustomerId;
        partial void OnShipMasterCustomerIdChanging(global::System.String value);
        partial void OnShipMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> ShipSubCustomerId
        {
            get
            {
                return _ShipSubCustomerId;
            }
            set
            {
                // ShipSubCustomerId is Nullable<Int32>, so 0 and null are distinct, and clearing 0
                // to null reports a change.
                if (_ShipSubCustomerId != value)
                {
                    OnShipSubCustomerIdChanging(value);
                    ReportPropertyChanging("ShipSubCustomerId");
                    _ShipSubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipSubCustomerId");
                    OnShipSubCustomerIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _ShipSubCustomerId;
        partial void OnShipSubCustomerIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnShipSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int64> ShipAddressIdOld
        {
            get
            {
                return _ShipAddressIdOld;
            }
            set
            {
                // ShipAddressIdOld has its own field, separate from ShipAddressIdNew. Setting one
                // never touches the other, and nothing here requires the two to differ.
                if (_ShipAddressIdOld != value)
                {
                    OnShipAddressIdOldChanging(value);
                    ReportPropertyChanging("ShipAddressIdOld");
                    _ShipAddressIdOld = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ShipAddressIdOld");
                    OnShipAddressIdOldChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ShipAddressIdOld;
        partial void OnShipAddressIdOldChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnShipAddressIdOldChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AddModOperMasterCustomerId
        {
            get
            {
                return _AddModOperMasterCustomerId;
            }
            set
            {
                // AddModOperMasterCustomerId takes null or any string through the same guarded
                // sequence, with no format enforced in this code.
                if (_AddModOperMasterCustomerId != value)
                {
                    OnAddModOperMasterCustomerIdChanging(value);
                    ReportPropertyChanging("AddModOperMasterCustomerId");
                    _AddModOperMasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddModOperMasterCustomerId");
                    OnAddModOperMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _AddModOperMasterCustomerId;
        partial void OnAddModOperMasterCustomerIdChanging(global::System.String value);
        partial void OnAddModOperMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                // CurrencyCode is stored exactly as assigned, so "usd" and "USD" are different
                // values to this setter.
                if (_CurrencyCode != value)
                {
                    OnCurrencyCodeChanging(value);
                    ReportPropertyChanging("CurrencyCode");
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                    OnCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _CurrencyCode;
        partial void OnCurrencyCodeChanging(global::System.String value);
        partial void OnCurrencyCodeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrderSessionKey
        {
            get
            {
                return _OrderSessionKey;
            }
            set
            {
                // OrderSessionKey follows the same nullable-string path. An unchanged key skips
                // both hooks and both reports.
                if (_OrderSessionKey != value)
                {
                    OnOrderSessionKeyChanging(value);
                    ReportPropertyChanging("OrderSessionKey");
                    _OrderSessionKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrderSessionKey");
                    OnOrderSessionKeyChanged();
                }
            }
        }
        private global::System.String _OrderSessionKey;
        partial void OnOrderSessionKeyChanging(global::System.String value);
        partial void OnOrderSessionKeyChanged();

        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "UpdateRenewalOrderInputAdditionalBenefitsToUpdateRenewalAdditionalBenefit", "UpdateRenewalAdditionalBenefit")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArrayAttribute("AdditionalBenefits")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="UpdateRenewalAdditionalBenefit", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalAdditionalBenefit))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalAdditionalBenefit> AdditionalBenefits
        {
            // Fetches the child collection from the RelationshipManager by association and role
            // name, creating an empty EntityCollection on first access. The getter therefore does
            // not return null, and callers can add items straight away.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalAdditionalBenefit>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputAdditionalBenefitsToUpdateRenewalAdditionalBenefit", "UpdateRenewalAdditionalBenefit");
            }
            set
            {
                // Ignoring null keeps the existing collection in place. A non-null collection is
                // wired in by InitializeRelatedCollection, the path a serializer takes when it
                // sets this data member.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalAdditionalBenefit>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputAdditionalBenefitsToUpdateRenewalAdditionalBenefit", "UpdateRenewalAdditionalBenefit", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "UpdateRenewalOrderInputChaptersToRenewalSubProductItem", "RenewalSubProductItem")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArrayAttribute("Chapters")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="RenewalSubProductItem", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalSubProductItem))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalSubProductItem> Chapters
        {
            get
            {
                // Chapters and SIGs both hold RenewalSubProductItem entities but through different
                // association names. An item added to one collection does not appear in the other.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalSubProductItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputChaptersToRenewalSubProductItem", "RenewalSubProductItem");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalSubProductItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputChaptersToRenewalSubProductItem", "RenewalSubProductItem", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "UpdateRenewalOrderInputGiftsToUpdateRenewalGift", "UpdateRenewalGift")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArrayAttribute("Gifts")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="UpdateRenewalGift", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalGift))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalGift> Gifts
        {
            get
            {
                // Gifts uses its own association, so an UpdateRenewalGift added here is related to
                // this input through that association only.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalGift>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputGiftsToUpdateRenewalGift", "UpdateRenewalGift");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalGift>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputGiftsToUpdateRenewalGift", "UpdateRenewalGift", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "UpdateRenewalOrderInputNationalMembershipsToUpdateRenewalNationalMembership", "UpdateRenewalNationalMembership")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArrayAttribute("NationalMemberships")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="UpdateRenewalNationalMembership", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalNationalMembership))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalNationalMembership> NationalMemberships
        {
            get
            {
                // Same association as UpdateRenewalNationalMembership.NationalMemberships, seen
                // from the parent side. Adding a line here sets that line's reference to this
                // input, and setting the line's reference adds it here.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalNationalMembership>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputNationalMembershipsToUpdateRenewalNationalMembership", "UpdateRenewalNationalMembership");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalNationalMembership>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputNationalMembershipsToUpdateRenewalNationalMembership", "UpdateRenewalNationalMembership", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "UpdateRenewalOrderInputOrderQuestionnairesToOrderQuestionnaireItem", "OrderQuestionnaireItem")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArrayAttribute("OrderQuestionnaires")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="OrderQuestionnaireItem", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderQuestionnaireItem))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderQuestionnaireItem> OrderQuestionnaires
        {
            get
            {
                // Per the XmlArray attributes above, this collection serializes as an
                // OrderQuestionnaires element holding OrderQuestionnaireItem elements.
                // SOAP-encoded serialization skips it.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderQuestionnaireItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputOrderQuestionnairesToOrderQuestionnaireItem", "OrderQuestionnaireItem");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.OrderQuestionnaireItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputOrderQuestionnairesToOrderQuestionnaireItem", "OrderQuestionnaireItem", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "UpdateRenewalOrderInputSIGsToRenewalSubProductItem", "RenewalSubProductItem")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArrayAttribute("SIGs")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="RenewalSubProductItem", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalSubProductItem))]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalSubProductItem> SIGs
        {
            get
            {
                // SIGs is the second collection of RenewalSubProductItem. Its items relate to this
                // input only under the SIGs association, independent of Chapters.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalSubProductItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputSIGsToRenewalSubProductItem", "RenewalSubProductItem");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.RenewalSubProductItem>("Milerel.DataServices.EF.Model.OBNORA.DataModel.UpdateRenewalOrderInputSIGsToRenewalSubProductItem", "RenewalSubProductItem", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="UpdateRenewalOrderOutput")]
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class UpdateRenewalOrderOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new UpdateRenewalOrderOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="HasSchedules">Initial value of the HasSchedules property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static UpdateRenewalOrderOutput CreateUpdateRenewalOrderOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean HasSchedules, global::System.Boolean operationResult)
        {
            // Both flags arrive as plain Booleans, so an output built here always has HasSchedules
            // and operationResult set to true or false, never null.
            UpdateRenewalOrderOutput UpdateRenewalOrderOutput = new UpdateRenewalOrderOutput();
            UpdateRenewalOrderOutput.InternalKey = InternalKey;
            UpdateRenewalOrderOutput.NavigationKey = NavigationKey;
            UpdateRenewalOrderOutput.HasSchedules = HasSchedules;
            // operationResult keeps its lowercase name in the property, the hooks and the string
            // passed to the change reports. That string must match the property name exactly for
            // the reports to identify the member.
            UpdateRenewalOrderOutput.operationResult = operationResult;
            return UpdateRenewalOrderOutput;
        }

        #endregion

        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Output key setter with the same non-null rule as the other keys. Replacing a set
                // key with null throws when SetValidValue runs.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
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
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> HasSchedules
        {
            get
            {
                return _HasSchedules;
            }
            set
            {
                // This guard treats null, true and false as three distinct states for
                // HasSchedules, so null to false reports a change.
                if (_HasSchedules != value)
                {
                    OnHasSchedulesChanging(value);
                    ReportPropertyChanging("HasSchedules");
                    _HasSchedules = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("HasSchedules");
                    OnHasSchedulesChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _HasSchedules;
        partial void OnHasSchedulesChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnHasSchedulesChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                // Returns null when no result was assigned, which a caller can tell apart from an
                // explicit false.
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // The flag gets no null check here; the stored value is exactly what was
                    // assigned.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the flag, null on a new instance until the factory or a setter assigns
        /// it.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion
    }

    #endregion
    
}

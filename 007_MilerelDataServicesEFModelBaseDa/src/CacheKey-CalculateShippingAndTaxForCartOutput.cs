#pragma warning disable 1591

#region EDM Relationship Metadata

[assembly: global::System.Data.Objects.DataClasses.EdmRelationshipAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "InvalidateCacheInputKeysToInvalidateToCacheKey", "InvalidateCacheInput", global::System.Data.Metadata.Edm.RelationshipMultiplicity.ZeroOrOne, typeof(Milerel.DataServices.EF.Model.Base.DataModel.InvalidateCacheInput), "CacheKey", global::System.Data.Metadata.Edm.RelationshipMultiplicity.Many, typeof(Milerel.DataServices.EF.Model.Base.DataModel.CacheKey), true)]

#endregion

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
        #region CacheKey
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CacheKey")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class CacheKey : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new CacheKey object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Key">Initial value of the Key property.</param>
        public static CacheKey CreateCacheKey(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Key)
        {
            // Builds a CacheKey by assigning through the setters rather than the fields, so the
            // change hooks and tracking reports run for each argument. On a new object all three
            // fields are null, so a null argument fails the inequality guard and is stored
            // silently. This means a null InternalKey does not reach the non-null check here and
            // stays null.
            CacheKey cacheKey = new CacheKey();
            cacheKey.InternalKey = InternalKey;
            cacheKey.NavigationKey = NavigationKey;
            cacheKey.Key = Key;
            return cacheKey;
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
                // String != compares contents, not references, so assigning an equal string raises
                // no hooks and no change reports. Null to null is also treated as no change, while
                // null to "a" or "a" to null counts as a change.
                if (_InternalKey != value)
                {
                    // Order matters: the changing hook and ReportPropertyChanging both run while
                    // the field still holds the old value, so a listener or the change tracker can
                    // see the value being replaced. The changed hook and ReportPropertyChanged run
                    // only after the new value is stored.
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The false flag marks this property as non-nullable, so SetValidValue throws
                    // instead of storing null, which matches IsNullable=false on the attribute.
                    // Because this only runs after the guard, the throw happens only when a
                    // non-null key is replaced with null.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing store for the entity key. The key attribute above makes Entity Framework use
        /// this value to identify the entity, so changing it on an attached entity changes its
        /// identity.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Partial hooks with no body here; unless another part of this partial class supplies a
        /// body, C# drops the calls to them entirely. Any body added must tolerate being called
        /// before the field changes (Changing) and after it (Changed).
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
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // The true flag allows null, so unlike InternalKey this setter accepts a
                    // switch from a value back to null without throwing.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        public global::System.String Key
        {
            get
            {
                return _Key;
            }
            set
            {
                if (_Key != value)
                {
                    OnKeyChanging(value);
                    ReportPropertyChanging("Key");
                    // Same nullable handling as NavigationKey: SetValidValue with true returns the
                    // string unchanged, including null.
                    _Key = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Key");
                    OnKeyChanged();
                }
            }
        }
        private global::System.String _Key;
        partial void OnKeyChanging(global::System.String value);
        partial void OnKeyChanged();

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "InvalidateCacheInputKeysToInvalidateToCacheKey", "InvalidateCacheInput")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.InvalidateCacheInput KeysToInvalidate
        {
            get
            {
                // Looks up the reference end of the InvalidateCacheInputKeysToInvalidateToCacheKey
                // relationship by its full name and the target role name, then reads Value. This
                // gives the one related InvalidateCacheInput, or null when none is related or
                // loaded. The strings must match the assembly-level attribute and the model
                // exactly, or the lookup fails at run time.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.InvalidateCacheInput>("Milerel.DataServices.EF.Model.Base.DataModel.InvalidateCacheInputKeysToInvalidateToCacheKey", "InvalidateCacheInput").Value;
            }
            // Assigning through the same reference ties this CacheKey to the given
            // InvalidateCacheInput, and assigning null detaches it. Because the relationship is
            // ZeroOrOne to Many, this key leaves any earlier InvalidateCacheInput's set of keys.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.InvalidateCacheInput>("Milerel.DataServices.EF.Model.Base.DataModel.InvalidateCacheInputKeysToInvalidateToCacheKey", "InvalidateCacheInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.InvalidateCacheInput> KeysToInvalidateReference
        {
            get
            {
                // Returns the EntityReference object itself rather than its Value, so callers can
                // use reference operations such as loading or checking whether it is loaded.
                // KeysToInvalidate above reads and writes through this same object.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.InvalidateCacheInput>("Milerel.DataServices.EF.Model.Base.DataModel.InvalidateCacheInputKeysToInvalidateToCacheKey", "InvalidateCacheInput");
            }
            set
            {
                // A null assignment is ignored, so the existing reference is kept. A non-null
                // reference is attached through InitializeRelatedReference, which lets an
                // EntityReference coming from outside, such as a deserialized one, take the place
                // of this end of the relationship.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.InvalidateCacheInput>("Milerel.DataServices.EF.Model.Base.DataModel.InvalidateCacheInputKeysToInvalidateToCacheKey", "InvalidateCacheInput", value);
                }
            }
        }

        #endregion

    }

        #endregion
    
        #region CalculateShippingAndTaxForCartInput
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CalculateShippingAndTaxForCartInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class CalculateShippingAndTaxForCartInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new CalculateShippingAndTaxForCartInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="AnonymousUserID">Initial value of the AnonymousUserID property.</param>
        /// <param name="WorkflowID">Initial value of the WorkflowID property.</param>
        /// <param name="WorkflowName">Initial value of the WorkflowName property.</param>
        /// <param name="SegmentQualifier1">Initial value of the SegmentQualifier1 property.</param>
        /// <param name="SegmentQualifier2">Initial value of the SegmentQualifier2 property.</param>
        /// <param name="ShipToPostalCode">Initial value of the ShipToPostalCode property.</param>
        /// <param name="ShipToCountry">Initial value of the ShipToCountry property.</param>
        public static CalculateShippingAndTaxForCartInput CreateCalculateShippingAndTaxForCartInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String AnonymousUserID, global::System.String WorkflowID, global::System.String WorkflowName, global::System.String SegmentQualifier1, global::System.String SegmentQualifier2, global::System.String ShipToPostalCode, global::System.String ShipToCountry)
        {
            // Takes SubCustomerId as a plain Int32 while the property is Nullable<Int32>, so the
            // implicit conversion always stores a value and this factory cannot leave
            // SubCustomerId null. The ten string arguments have the same null behaviour as in
            // CacheKey: on a new object a null argument leaves the field null without raising
            // hooks.
            CalculateShippingAndTaxForCartInput calculateShippingAndTaxForCartInput = new CalculateShippingAndTaxForCartInput();
            calculateShippingAndTaxForCartInput.InternalKey = InternalKey;
            calculateShippingAndTaxForCartInput.NavigationKey = NavigationKey;
            calculateShippingAndTaxForCartInput.MasterCustomerId = MasterCustomerId;
            // Widening Int32 to Nullable<Int32> is implicit, so a SubCustomerId of 0 becomes a
            // stored 0, not null. Because the field starts as null, even 0 counts as a change and
            // raises both reports.
            calculateShippingAndTaxForCartInput.SubCustomerId = SubCustomerId;
            calculateShippingAndTaxForCartInput.AnonymousUserID = AnonymousUserID;
            calculateShippingAndTaxForCartInput.WorkflowID = WorkflowID;
            calculateShippingAndTaxForCartInput.WorkflowName = WorkflowName;
            calculateShippingAndTaxForCartInput.SegmentQualifier1 = SegmentQualifier1;
            calculateShippingAndTaxForCartInput.SegmentQualifier2 = SegmentQualifier2;
            calculateShippingAndTaxForCartInput.ShipToPostalCode = ShipToPostalCode;
            calculateShippingAndTaxForCartInput.ShipToCountry = ShipToCountry;
            return calculateShippingAndTaxForCartInput;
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
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Non-nullable key setter, identical in rules to CacheKey's: replacing a
                    // non-null key with null throws, and equal values are skipped.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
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
                    // Nullable string. A later assignment of null to a non-null NavigationKey is
                    // stored and reported, unlike InternalKey.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    // MasterCustomerId is a nullable string, so it may be null even when
                    // SubCustomerId holds a value, for example after the factory is called with a
                    // null MasterCustomerId and a SubCustomerId of 7.
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // For Nullable<Int32>, != is the lifted operator: null versus 5 is a change, 5
                // versus 5 is not, and null versus null is not. So clearing an already-null value
                // raises nothing.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // The Nullable overload of SetValidValue has no nullability flag and hands the
                    // value back, so null is stored here without any check.
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Nullable field: it stays null on an object created with new and only gains a value
        /// through the setter or the factory.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String AnonymousUserID
        {
            get
            {
                return _AnonymousUserID;
            }
            set
            {
                if (_AnonymousUserID != value)
                {
                    OnAnonymousUserIDChanging(value);
                    ReportPropertyChanging("AnonymousUserID");
                    // AnonymousUserID is a nullable string and is checked independently of the
                    // customer ids, so any mix of set and null values among them is accepted.
                    _AnonymousUserID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AnonymousUserID");
                    OnAnonymousUserIDChanged();
                }
            }
        }
        private global::System.String _AnonymousUserID;
        partial void OnAnonymousUserIDChanging(global::System.String value);
        partial void OnAnonymousUserIDChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String WorkflowID
        {
            get
            {
                return _WorkflowID;
            }
            set
            {
                if (_WorkflowID != value)
                {
                    OnWorkflowIDChanging(value);
                    ReportPropertyChanging("WorkflowID");
                    // WorkflowID and WorkflowName are stored separately with no cross-check, so
                    // nothing here keeps them consistent with each other.
                    _WorkflowID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WorkflowID");
                    OnWorkflowIDChanged();
                }
            }
        }
        private global::System.String _WorkflowID;
        partial void OnWorkflowIDChanging(global::System.String value);
        partial void OnWorkflowIDChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String WorkflowName
        {
            get
            {
                return _WorkflowName;
            }
            set
            {
                if (_WorkflowName != value)
                {
                    OnWorkflowNameChanging(value);
                    ReportPropertyChanging("WorkflowName");
                    // Nullable string; the true flag lets null through unchanged.
                    _WorkflowName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WorkflowName");
                    OnWorkflowNameChanged();
                }
            }
        }
        private global::System.String _WorkflowName;
        partial void OnWorkflowNameChanging(global::System.String value);
        partial void OnWorkflowNameChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SegmentQualifier1
        {
            get
            {
                return _SegmentQualifier1;
            }
            set
            {
                if (_SegmentQualifier1 != value)
                {
                    OnSegmentQualifier1Changing(value);
                    ReportPropertyChanging("SegmentQualifier1");
                    // SegmentQualifier1 and SegmentQualifier2 follow the same nullable string
                    // pattern and accept null or any text, including an empty string.
                    _SegmentQualifier1 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier1");
                    OnSegmentQualifier1Changed();
                }
            }
        }
        private global::System.String _SegmentQualifier1;
        partial void OnSegmentQualifier1Changing(global::System.String value);
        partial void OnSegmentQualifier1Changed();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SegmentQualifier2
        {
            get
            {
                return _SegmentQualifier2;
            }
            set
            {
                if (_SegmentQualifier2 != value)
                {
                    OnSegmentQualifier2Changing(value);
                    ReportPropertyChanging("SegmentQualifier2");
                    _SegmentQualifier2 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SegmentQualifier2");
                    OnSegmentQualifier2Changed();
                }
            }
        }
        private global::System.String _SegmentQualifier2;
        partial void OnSegmentQualifier2Changing(global::System.String value);
        partial void OnSegmentQualifier2Changed();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ShipToPostalCode
        {
            get
            {
                return _ShipToPostalCode;
            }
            set
            {
                if (_ShipToPostalCode != value)
                {
                    OnShipToPostalCodeChanging(value);
                    ReportPropertyChanging("ShipToPostalCode");
                    // The postal code is kept as a string, so leading zeros and letters survive as
                    // given; no format is checked here.
                    _ShipToPostalCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipToPostalCode");
                    OnShipToPostalCodeChanged();
                }
            }
        }
        private global::System.String _ShipToPostalCode;
        partial void OnShipToPostalCodeChanging(global::System.String value);
        partial void OnShipToPostalCodeChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String ShipToCountry
        {
            get
            {
                return _ShipToCountry;
            }
            set
            {
                if (_ShipToCountry != value)
                {
                    OnShipToCountryChanging(value);
                    ReportPropertyChanging("ShipToCountry");
                    // Nullable string like the other shipping fields; it is stored as given, with
                    // no check against ShipToPostalCode.
                    _ShipToCountry = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShipToCountry");
                    OnShipToCountryChanged();
                }
            }
        }
        private global::System.String _ShipToCountry;
        partial void OnShipToCountryChanging(global::System.String value);
        partial void OnShipToCountryChanged();

        #endregion

    
    }

        #endregion
    
        #region CalculateShippingAndTaxForCartOutput
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="CalculateShippingAndTaxForCartOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class CalculateShippingAndTaxForCartOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new CalculateShippingAndTaxForCartOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="TotalShipping">Initial value of the TotalShipping property.</param>
        /// <param name="TotalTax">Initial value of the TotalTax property.</param>
        /// <param name="DisplayCurrency">Initial value of the DisplayCurrency property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static CalculateShippingAndTaxForCartOutput CreateCalculateShippingAndTaxForCartOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Decimal TotalShipping, global::System.Decimal TotalTax, global::System.String DisplayCurrency, global::System.Boolean operationResult)
        {
            // Takes TotalShipping and TotalTax as Decimal and operationResult as Boolean, while
            // the properties are nullable, so an output built here always has all three filled. A
            // caller that needs them null must leave them unset on an object created with new, or
            // set them to null later.
            CalculateShippingAndTaxForCartOutput calculateShippingAndTaxForCartOutput = new CalculateShippingAndTaxForCartOutput();
            calculateShippingAndTaxForCartOutput.InternalKey = InternalKey;
            calculateShippingAndTaxForCartOutput.NavigationKey = NavigationKey;
            // Decimal widens to Nullable<Decimal>, so a shipping total of 0 is stored as 0 and is
            // kept apart from null, the state where no total was ever set.
            calculateShippingAndTaxForCartOutput.TotalShipping = TotalShipping;
            calculateShippingAndTaxForCartOutput.TotalTax = TotalTax;
            calculateShippingAndTaxForCartOutput.DisplayCurrency = DisplayCurrency;
            // The non-nullable Boolean argument means false is stored as a real false. Because the
            // field starts null, even false counts as a change and raises the reports.
            calculateShippingAndTaxForCartOutput.operationResult = operationResult;
            return calculateShippingAndTaxForCartOutput;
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
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Non-nullable key, as on the other two types: null is rejected only when it
                    // replaces a non-null key.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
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
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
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
        public global::System.Nullable<global::System.Decimal> TotalShipping
        {
            get
            {
                return _TotalShipping;
            }
            set
            {
                // Lifted comparison on Nullable<Decimal>: null versus 0m is a change, while 12.50m
                // versus 12.5m is not, because decimal equality ignores trailing zeros. In that
                // second case no report is raised and the stored scale stays as it was.
                if (_TotalShipping != value)
                {
                    OnTotalShippingChanging(value);
                    ReportPropertyChanging("TotalShipping");
                    // SetValidValue returns the Nullable<Decimal> as given, so neither rounding
                    // nor a range check happens here and negative totals are kept.
                    _TotalShipping = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalShipping");
                    OnTotalShippingChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _TotalShipping;
        partial void OnTotalShippingChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnTotalShippingChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Decimal> TotalTax
        {
            get
            {
                return _TotalTax;
            }
            set
            {
                if (_TotalTax != value)
                {
                    OnTotalTaxChanging(value);
                    ReportPropertyChanging("TotalTax");
                    // TotalTax is stored and compared independently of TotalShipping. Nothing here
                    // derives one from the other or adds them together.
                    _TotalTax = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalTax");
                    OnTotalTaxChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Decimal> _TotalTax;
        partial void OnTotalTaxChanging(global::System.Nullable<global::System.Decimal> value);
        partial void OnTotalTaxChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String DisplayCurrency
        {
            get
            {
                return _DisplayCurrency;
            }
            set
            {
                if (_DisplayCurrency != value)
                {
                    OnDisplayCurrencyChanging(value);
                    ReportPropertyChanging("DisplayCurrency");
                    // DisplayCurrency is a nullable string that is not checked against the totals,
                    // so a total can be present while the currency is null.
                    _DisplayCurrency = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DisplayCurrency");
                    OnDisplayCurrencyChanged();
                }
            }
        }
        private global::System.String _DisplayCurrency;
        partial void OnDisplayCurrencyChanging(global::System.String value);
        partial void OnDisplayCurrencyChanged();

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The lifted comparison gives this Nullable<Boolean> three distinct states: null
                // versus false is a change, and false versus false is not. Callers that test only
                // true or false must handle null separately.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Holds true, false or null; null remains only on objects that were not built by the
        /// factory and never assigned.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

    
    }

        #endregion

    
    #endregion
}

#pragma warning restore 1591

/*
 * Entity Framework entity classes that carry the results of a member sub-product lookup and the
 * input and output of an online report URL request, each deriving from BusinessEntity. Every
 * scalar property uses the same setter path: skip if the value is unchanged, call a partial
 * Changing hook, raise the base type's changing notice, store through
 * StructuralObject.SetValidValue, raise the changed notice, then call a partial Changed hook.
 * GetMemberSubProductsOutputList owns two collections of GetMemberSubProductsOutput rows,
 * SpecialInterestGroups and Contributions, and each row points back to its list through the same
 * relationship names, which the RelationshipManager resolves. GetOnlineReportGenerateUrlInput
 * holds a Params collection, and GetOnlineReportGenerateUrlOutput has only scalars. Each static
 * Create method fills the scalars through the public setters, so construction runs the same checks
 * and notifications as later edits.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <Summary>
    /// No Metadata Documentation available.
    /// </Summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMemberSubProductsOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class GetMemberSubProductsOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMemberSubProductsOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="SubProductId">Initial value of SubProductId.</param>
        /// <param name="ShortName">Initial value of ShortName.</param>
        /// <param name="ShortDescription">Initial value of ShortDescription.</param>
        /// <param name="LongDescription">Initial value of LongDescription.</param>
        /// <param name="LockedForCurrency">Initial value of LockedForCurrency.</param>
        /// <param name="AllowDirectPriceUpdate">Initial value of AllowDirectPriceUpdate.</param>
        /// <param name="UserDefinedProperty1">Initial value of UserDefinedProperty1.</param>
        /// <param name="UserDefinedProperty2">Initial value of UserDefinedProperty2.</param>
        /// <param name="UserDefinedProperty3">Initial value of UserDefinedProperty3.</param>
        /// <param name="UserDefinedProperty4">Initial value of UserDefinedProperty4.</param>
        /// <param name="LineLevel">Initial value of LineLevel.</param>
        public static GetMemberSubProductsOutput CreateGetMemberSubProductsOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 SubProductId, global::System.String ShortName, global::System.String ShortDescription, global::System.String LongDescription, global::System.String LockedForCurrency, global::System.Boolean AllowDirectPriceUpdate, global::System.String UserDefinedProperty1, global::System.String UserDefinedProperty2, global::System.DateTime UserDefinedProperty3, global::System.Decimal UserDefinedProperty4, global::System.Int32 LineLevel)
        {
            // Builds the row with the parameterless constructor and then assigns through the
            // property setters, not the fields, so each value passes through SetValidValue and the
            // change hooks. One consequence: a null InternalKey matches the field's initial null,
            // so that setter exits at its equality check and no null-key exception is raised here.
            GetMemberSubProductsOutput getMemberSubProductsOutput = new GetMemberSubProductsOutput();
            // Assigned first, but the setters do not depend on one another, so the order of these
            // assignments only decides the order in which change notices are raised.
            getMemberSubProductsOutput.InternalKey = InternalKey;
            getMemberSubProductsOutput.NavigationKey = NavigationKey;
            // The parameter is a plain Int64 while the property is Nullable<Int64>. The implicit
            // conversion means a row built here never starts with a null SubProductId. For
            // example, passing 0 stores 0, not null, and that 0 counts as a change from the
            // initial null.
            getMemberSubProductsOutput.SubProductId = SubProductId;
            getMemberSubProductsOutput.ShortName = ShortName;
            getMemberSubProductsOutput.ShortDescription = ShortDescription;
            getMemberSubProductsOutput.LongDescription = LongDescription;
            getMemberSubProductsOutput.LockedForCurrency = LockedForCurrency;
            // A plain Boolean widens to Nullable<Boolean>, so the factory always stores true or
            // false, never null. Only a later assignment through the property can clear it.
            getMemberSubProductsOutput.AllowDirectPriceUpdate = AllowDirectPriceUpdate;
            getMemberSubProductsOutput.UserDefinedProperty1 = UserDefinedProperty1;
            getMemberSubProductsOutput.UserDefinedProperty2 = UserDefinedProperty2;
            // A plain DateTime is widened to the nullable property. A caller passing
            // default(DateTime) stores DateTime.MinValue rather than null, because null cannot be
            // expressed through this parameter.
            getMemberSubProductsOutput.UserDefinedProperty3 = UserDefinedProperty3;
            // A plain Decimal widens the same way. Passing 0m stores zero, and only direct
            // assignment of null to the property can leave it empty.
            getMemberSubProductsOutput.UserDefinedProperty4 = UserDefinedProperty4;
            // A plain Int32 widens to the nullable LineLevel, so the factory always gives it a
            // value. Passing 0 stores 0.
            getMemberSubProductsOutput.LineLevel = LineLevel;
            // The returned row has no list set in either relationship. It is linked only after it
            // is added to a list's collection or assigned to SpecialInterestGroups or
            // Contributions.
            return getMemberSubProductsOutput;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// There are no comments for InternalKey in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            // Reads the backing field directly, with no loading or validation on read.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents, so assigning an equal string, or null over
                // null, returns without raising any hook or notice. For example, setting "A" when
                // the field already holds "A" does nothing.
                if (_InternalKey != value)
                {
                    // Partial hook that runs before anything changes and receives the incoming
                    // value. If no part of this partial class gives it a body, the language drops
                    // the call, including evaluation of its argument.
                    OnInternalKeyChanging(value);
                    // Raised while the field still holds the old value, so it must stay ahead of
                    // the assignment for listeners of the base type to see the state before the
                    // change.
                    ReportPropertyChanging("InternalKey");
                    // Passing false marks the value as non-nullable, so SetValidValue throws a
                    // ConstraintException on null and the key field is not overwritten. Because
                    // the equality check runs first, this throw happens only when the field
                    // currently holds a non-null key.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // Raised after the store, so anything reacting to it reads the new value. The
                    // Changed hook follows it as the last step.
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key. It stays null until the factory or a caller assigns a
        /// different value.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Declaration only. Another part of the partial class may supply a body to validate or
        /// react to a new key before it is stored.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// There are no comments for NavigationKey in the schema.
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
                // Same equality short-circuit as the key. Setting an unchanged NavigationKey
                // produces no hooks or notices.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets SetValidValue accept null, so assigning null clears
                    // NavigationKey without an exception, unlike InternalKey.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for NavigationKey. It may legitimately hold null.
        /// </summary>
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// There are no comments for SubProductId in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> SubProductId
        {
            get
            {
                // Returns the nullable value as stored. Callers must handle HasValue being false,
                // since the property can be cleared after construction.
                return _SubProductId;
            }
            set
            {
                // The lifted inequality on Nullable<Int64> treats null versus null as equal and
                // null versus 0 as different. Clearing a stored 0 to null therefore does raise the
                // full set of notices.
                if (_SubProductId != value)
                {
                    OnSubProductIdChanging(value);
                    ReportPropertyChanging("SubProductId");
                    // The nullable overload of SetValidValue takes no nullability flag and accepts
                    // null as a value.
                    _SubProductId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubProductId");
                    OnSubProductIdChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for SubProductId. It is null until assigned, even though the factory
        /// always supplies a number.
        /// </summary>
        private global::System.Nullable<global::System.Int64> _SubProductId;
        partial void OnSubProductIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnSubProductIdChanged();
    
        /// <summary>
        /// There are no comments for ShortName in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ShortName
        {
            get
            {
                return _ShortName;
            }
            set
            {
                // Value comparison of strings. Replacing ShortName with an equal string is a
                // no-op.
                if (_ShortName != value)
                {
                    OnShortNameChanging(value);
                    ReportPropertyChanging("ShortName");
                    // Passing true allows null, so ShortName can be cleared.
                    _ShortName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortName");
                    OnShortNameChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for ShortName. It may hold null.
        /// </summary>
        private global::System.String _ShortName;
        partial void OnShortNameChanging(global::System.String value);
        partial void OnShortNameChanged();
    
        /// <summary>
        /// There are no comments for ShortDescription in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ShortDescription
        {
            get
            {
                return _ShortDescription;
            }
            set
            {
                // Skips all notifications when the description is unchanged.
                if (_ShortDescription != value)
                {
                    OnShortDescriptionChanging(value);
                    ReportPropertyChanging("ShortDescription");
                    // Null is accepted because the flag is true.
                    _ShortDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ShortDescription");
                    OnShortDescriptionChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for ShortDescription.
        /// </summary>
        private global::System.String _ShortDescription;
        partial void OnShortDescriptionChanging(global::System.String value);
        partial void OnShortDescriptionChanged();
    
        /// <summary>
        /// There are no comments for LongDescription in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String LongDescription
        {
            get
            {
                return _LongDescription;
            }
            set
            {
                // An unchanged LongDescription causes no hooks and no change notices.
                if (_LongDescription != value)
                {
                    OnLongDescriptionChanging(value);
                    ReportPropertyChanging("LongDescription");
                    // Passing true to SetValidValue lets LongDescription be cleared to null.
                    _LongDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LongDescription");
                    OnLongDescriptionChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for LongDescription.
        /// </summary>
        private global::System.String _LongDescription;
        partial void OnLongDescriptionChanging(global::System.String value);
        partial void OnLongDescriptionChanged();
    
        /// <summary>
        /// There are no comments for LockedForCurrency in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String LockedForCurrency
        {
            get
            {
                return _LockedForCurrency;
            }
            set
            {
                // Equal strings short-circuit here as in the other string setters.
                if (_LockedForCurrency != value)
                {
                    OnLockedForCurrencyChanging(value);
                    ReportPropertyChanging("LockedForCurrency");
                    // LockedForCurrency is typed as a string, not a flag. Null is allowed by the
                    // true argument.
                    _LockedForCurrency = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LockedForCurrency");
                    OnLockedForCurrencyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for LockedForCurrency.
        /// </summary>
        private global::System.String _LockedForCurrency;
        partial void OnLockedForCurrencyChanging(global::System.String value);
        partial void OnLockedForCurrencyChanged();
    
        /// <summary>
        /// There are no comments for AllowDirectPriceUpdate in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AllowDirectPriceUpdate
        {
            get
            {
                return _AllowDirectPriceUpdate;
            }
            set
            {
                // The lifted comparison on Nullable<Boolean> distinguishes null, false and true,
                // so changing from false to null counts as a change.
                if (_AllowDirectPriceUpdate != value)
                {
                    OnAllowDirectPriceUpdateChanging(value);
                    ReportPropertyChanging("AllowDirectPriceUpdate");
                    // The nullable overload stores null, false or true without a flag.
                    _AllowDirectPriceUpdate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AllowDirectPriceUpdate");
                    OnAllowDirectPriceUpdateChanged();
                }
            }
        }
        /// <summary>
        /// Backing field. It holds null only if cleared after construction, since the factory
        /// always supplies a Boolean.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _AllowDirectPriceUpdate;
        partial void OnAllowDirectPriceUpdateChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnAllowDirectPriceUpdateChanged();
    
        /// <summary>
        /// There are no comments for UserDefinedProperty1 in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String UserDefinedProperty1
        {
            get
            {
                return _UserDefinedProperty1;
            }
            set
            {
                // Unchanged values return early without notices.
                if (_UserDefinedProperty1 != value)
                {
                    OnUserDefinedProperty1Changing(value);
                    ReportPropertyChanging("UserDefinedProperty1");
                    // Passing true allows null for UserDefinedProperty1.
                    _UserDefinedProperty1 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserDefinedProperty1");
                    OnUserDefinedProperty1Changed();
                }
            }
        }
        /// <summary>
        /// Backing field for UserDefinedProperty1.
        /// </summary>
        private global::System.String _UserDefinedProperty1;
        partial void OnUserDefinedProperty1Changing(global::System.String value);
        partial void OnUserDefinedProperty1Changed();
    
        /// <summary>
        /// There are no comments for UserDefinedProperty2 in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String UserDefinedProperty2
        {
            get
            {
                return _UserDefinedProperty2;
            }
            set
            {
                // An unchanged UserDefinedProperty2 exits here.
                if (_UserDefinedProperty2 != value)
                {
                    OnUserDefinedProperty2Changing(value);
                    ReportPropertyChanging("UserDefinedProperty2");
                    // Null is accepted because the flag is true.
                    _UserDefinedProperty2 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserDefinedProperty2");
                    OnUserDefinedProperty2Changed();
                }
            }
        }
        /// <summary>
        /// Backing field for UserDefinedProperty2.
        /// </summary>
        private global::System.String _UserDefinedProperty2;
        partial void OnUserDefinedProperty2Changing(global::System.String value);
        partial void OnUserDefinedProperty2Changed();
    
        /// <summary>
        /// There are no comments for UserDefinedProperty3 in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> UserDefinedProperty3
        {
            get
            {
                return _UserDefinedProperty3;
            }
            set
            {
                // The lifted DateTime comparison compares ticks and kind-agnostic values, and null
                // against any date counts as different. Assigning the same instant again is a
                // no-op.
                if (_UserDefinedProperty3 != value)
                {
                    OnUserDefinedProperty3Changing(value);
                    ReportPropertyChanging("UserDefinedProperty3");
                    // The nullable overload accepts null, so the date can be cleared after
                    // construction.
                    _UserDefinedProperty3 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserDefinedProperty3");
                    OnUserDefinedProperty3Changed();
                }
            }
        }
        /// <summary>
        /// Backing field for UserDefinedProperty3.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _UserDefinedProperty3;
        partial void OnUserDefinedProperty3Changing(global::System.Nullable<global::System.DateTime> value);
        partial void OnUserDefinedProperty3Changed();
    
        /// <summary>
        /// There are no comments for UserDefinedProperty4 in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Decimal> UserDefinedProperty4
        {
            get
            {
                return _UserDefinedProperty4;
            }
            set
            {
                // Decimal equality ignores trailing zeros, so replacing 1.0m with 1.00m compares
                // equal and raises nothing.
                if (_UserDefinedProperty4 != value)
                {
                    OnUserDefinedProperty4Changing(value);
                    ReportPropertyChanging("UserDefinedProperty4");
                    // Stored through the nullable overload, which accepts null.
                    _UserDefinedProperty4 = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserDefinedProperty4");
                    OnUserDefinedProperty4Changed();
                }
            }
        }
        /// <summary>
        /// Backing field for UserDefinedProperty4.
        /// </summary>
        private global::System.Nullable<global::System.Decimal> _UserDefinedProperty4;
        partial void OnUserDefinedProperty4Changing(global::System.Nullable<global::System.Decimal> value);
        partial void OnUserDefinedProperty4Changed();
    
        /// <summary>
        /// There are no comments for LineLevel in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> LineLevel
        {
            get
            {
                return _LineLevel;
            }
            set
            {
                // The lifted comparison on Nullable<Int32>: 0 and null are different values, so
                // they trigger notices when swapped.
                if (_LineLevel != value)
                {
                    OnLineLevelChanging(value);
                    ReportPropertyChanging("LineLevel");
                    // The nullable overload stores the level or null.
                    _LineLevel = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LineLevel");
                    OnLineLevelChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for LineLevel.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _LineLevel;
        partial void OnLineLevelChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnLineLevelChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMemberSubProductsOutputListSpecialInterestGroupsToGetMemberSubProductsOutput", "GetMemberSubProductsOutputList")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputList SpecialInterestGroups
        {
            // Resolves the single list at the other end of the SpecialInterestGroups relationship.
            // The relationship name and the role "GetMemberSubProductsOutputList" must match the
            // attribute above and the list's SpecialInterestGroups collection exactly, or the
            // RelationshipManager lookup fails at run time.
            get
            {
                // Returns null when the row is not linked to any list through this relationship.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputListSpecialInterestGroupsToGetMemberSubProductsOutput", "GetMemberSubProductsOutputList").Value;
            }
            // Assigning Value re-points the row to another list in this relationship. Assigning
            // null removes the link, and the list's SpecialInterestGroups collection sees the same
            // change because both sides use one relationship.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputListSpecialInterestGroupsToGetMemberSubProductsOutput", "GetMemberSubProductsOutputList").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputList> SpecialInterestGroupsReference
        {
            // Exposes the EntityReference itself, which callers need to load, inspect or detach
            // the link rather than only read the list. It is hidden from designers by
            // Browsable(false).
            get
            {
                // Uses the same relationship and role strings as the SpecialInterestGroups
                // property, so both properties act on one underlying reference object.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputListSpecialInterestGroupsToGetMemberSubProductsOutput", "GetMemberSubProductsOutputList");
            }
            set
            {
                // A null assignment is ignored and the existing reference stays in place. Only a
                // non-null reference is passed to InitializeRelatedReference, which binds that
                // reference object to this row.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputListSpecialInterestGroupsToGetMemberSubProductsOutput", "GetMemberSubProductsOutputList", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMemberSubProductsOutputListContributionsToGetMemberSubProductsOutput", "GetMemberSubProductsOutputList")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputList Contributions
        {
            // Resolves the list through a second, separate relationship. A row can therefore point
            // to one list as a contribution and to another, or the same, list as a special
            // interest group without the two links affecting each other.
            get
            {
                // Returns null when the row has no list through the Contributions relationship.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputListContributionsToGetMemberSubProductsOutput", "GetMemberSubProductsOutputList").Value;
            }
            // Setting Value moves or clears the Contributions link only. The SpecialInterestGroups
            // link is left untouched.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputListContributionsToGetMemberSubProductsOutput", "GetMemberSubProductsOutputList").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputList> ContributionsReference
        {
            get
            {
                // Shares its relationship and role strings with Contributions, so loading or
                // detaching through this reference changes what Contributions returns.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputListContributionsToGetMemberSubProductsOutput", "GetMemberSubProductsOutputList");
            }
            set
            {
                // Null is ignored here, as in SpecialInterestGroupsReference, so the current
                // Contributions reference survives a null assignment.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputList>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputListContributionsToGetMemberSubProductsOutput", "GetMemberSubProductsOutputList", value);
                }
            }
        }

        #endregion
    }
}
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <Summary>
    /// There are no comments for Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputList in the schema.
    /// </Summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMemberSubProductsOutputList")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class GetMemberSubProductsOutputList : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMemberSubProductsOutputList object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetMemberSubProductsOutputList CreateGetMemberSubProductsOutputList(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean operationResult)
        {
            // Like the row factory, this assigns through setters. A null InternalKey equals the
            // initial null and passes without a ConstraintException, while the collections start
            // empty and unloaded.
            GetMemberSubProductsOutputList getMemberSubProductsOutputList = new GetMemberSubProductsOutputList();
            getMemberSubProductsOutputList.InternalKey = InternalKey;
            getMemberSubProductsOutputList.NavigationKey = NavigationKey;
            // A plain Boolean is widened to the nullable operationResult, so a list built here
            // always reports true or false.
            getMemberSubProductsOutputList.operationResult = operationResult;
            return getMemberSubProductsOutputList;
        }

        #endregion
        #region Simple Properties
    
        /// <summary>
        /// There are no comments for InternalKey in the schema.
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
                // An unchanged key short-circuits, which is also why a null key over the initial
                // null raises nothing.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The false flag makes SetValidValue throw on null, so a non-null key cannot
                    // be replaced by null.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the list's entity key.
        /// </summary>
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// There are no comments for NavigationKey in the schema.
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
                // An unchanged NavigationKey raises no notices.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets the list's NavigationKey be cleared to null.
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
        /// There are no comments for Property operationResult in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The lifted comparison separates null, false and true, so resetting a result to
                // null counts as a change.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // The nullable overload stores the result, including null.
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for operationResult. The factory always fills it.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="GetMemberSubProductsOutput", Type=typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutput))]
        [global::System.Xml.Serialization.XmlArrayAttribute("SpecialInterestGroups")]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMemberSubProductsOutputListSpecialInterestGroupsToGetMemberSubProductsOutput", "GetMemberSubProductsOutput")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutput> SpecialInterestGroups
        {
            // Returns the rows linked through the SpecialInterestGroups relationship, using the
            // role "GetMemberSubProductsOutput", the opposite end of the role used by the row's
            // SpecialInterestGroups property. Adding a row here and setting that row's
            // SpecialInterestGroups to this list describe the same link. The XmlArray attributes
            // above wrap the items in a SpecialInterestGroups element with one
            // GetMemberSubProductsOutput element per row.
            get
            {
                // Each call goes to the RelationshipManager with the same strings, so repeated
                // reads act on one collection for this list.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputListSpecialInterestGroupsToGetMemberSubProductsOutput", "GetMemberSubProductsOutput");
            }
            set
            {
                // A null collection is ignored, leaving the current one in place. A non-null
                // collection is handed to InitializeRelatedCollection to bind it to this list
                // under the SpecialInterestGroups relationship.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputListSpecialInterestGroupsToGetMemberSubProductsOutput", "GetMemberSubProductsOutput", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="GetMemberSubProductsOutput", Type=typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutput))]
        [global::System.Xml.Serialization.XmlArrayAttribute("Contributions")]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMemberSubProductsOutputListContributionsToGetMemberSubProductsOutput", "GetMemberSubProductsOutput")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutput> Contributions
        {
            // Returns rows linked through the Contributions relationship. This collection is
            // independent of SpecialInterestGroups, so one row may appear in both, in either one,
            // or in neither. It is serialized under a Contributions element.
            get
            {
                // The role string "GetMemberSubProductsOutput" must match the attribute and the
                // row side's Contributions relationship, or the lookup fails at run time.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputListContributionsToGetMemberSubProductsOutput", "GetMemberSubProductsOutput");
            }
            set
            {
                // Null is skipped, so assigning null never empties Contributions. To remove rows,
                // callers must work through the collection itself.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberSubProductsOutputListContributionsToGetMemberSubProductsOutput", "GetMemberSubProductsOutput", value);
                }
            }
        }

        #endregion
    }
}
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <Summary>
    /// No Metadata Documentation available.
    /// </Summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetOnlineReportGenerateUrlInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class GetOnlineReportGenerateUrlInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetOnlineReportGenerateUrlInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="ReportName">Initial value of ReportName.</param>
        /// <param name="Status">Initial value of Status.</param>
        /// <param name="ReportType">Initial value of ReportType.</param>
        public static GetOnlineReportGenerateUrlInput CreateGetOnlineReportGenerateUrlInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ReportName, global::System.String Status, global::System.String ReportType)
        {
            // Constructs a report request and assigns every scalar through the setters, so hooks
            // and notices fire for each value that differs from null. The Params collection starts
            // empty.
            GetOnlineReportGenerateUrlInput getOnlineReportGenerateUrlInput = new GetOnlineReportGenerateUrlInput();
            getOnlineReportGenerateUrlInput.InternalKey = InternalKey;
            getOnlineReportGenerateUrlInput.NavigationKey = NavigationKey;
            // ReportName is passed through unchanged. It is the string that the report request
            // carries alongside Status and ReportType.
            getOnlineReportGenerateUrlInput.ReportName = ReportName;
            getOnlineReportGenerateUrlInput.Status = Status;
            getOnlineReportGenerateUrlInput.ReportType = ReportType;
            // The request is returned with no entries in Params. Parameters are added afterwards
            // through the Params collection.
            return getOnlineReportGenerateUrlInput;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// There are no comments for InternalKey in the schema.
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
                // An unchanged key returns early, so a null key over the initial null raises no
                // exception.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The false flag makes SetValidValue reject null once a non-null key is
                    // present.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the request's entity key.
        /// </summary>
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// There are no comments for NavigationKey in the schema.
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
                // An unchanged NavigationKey short-circuits.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets NavigationKey hold null.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for NavigationKey.
        /// </summary>
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// There are no comments for ReportName in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ReportName
        {
            get
            {
                return _ReportName;
            }
            set
            {
                // An equal ReportName is a no-op.
                if (_ReportName != value)
                {
                    OnReportNameChanging(value);
                    ReportPropertyChanging("ReportName");
                    // ReportName may be cleared to null because the flag is true.
                    _ReportName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReportName");
                    OnReportNameChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for ReportName.
        /// </summary>
        private global::System.String _ReportName;
        partial void OnReportNameChanging(global::System.String value);
        partial void OnReportNameChanged();
    
        /// <summary>
        /// There are no comments for Status in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Status
        {
            get
            {
                return _Status;
            }
            set
            {
                // An unchanged Status raises nothing.
                if (_Status != value)
                {
                    OnStatusChanging(value);
                    ReportPropertyChanging("Status");
                    // Passing true lets Status be null.
                    _Status = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Status");
                    OnStatusChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for Status.
        /// </summary>
        private global::System.String _Status;
        partial void OnStatusChanging(global::System.String value);
        partial void OnStatusChanged();
    
        /// <summary>
        /// There are no comments for ReportType in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ReportType
        {
            get
            {
                return _ReportType;
            }
            set
            {
                // An equal ReportType returns without notices.
                if (_ReportType != value)
                {
                    OnReportTypeChanging(value);
                    ReportPropertyChanging("ReportType");
                    _ReportType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ReportType");
                    OnReportTypeChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for ReportType.
        /// </summary>
        private global::System.String _ReportType;
        partial void OnReportTypeChanging(global::System.String value);
        partial void OnReportTypeChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="GetOnlineReportGenerateUrlParam", Type=typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.GetOnlineReportGenerateUrlParam))]
        [global::System.Xml.Serialization.XmlArrayAttribute("Params")]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetOnlineReportGenerateUrlInputParamsToGetOnlineReportGenerateUrlParam", "GetOnlineReportGenerateUrlParam")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetOnlineReportGenerateUrlParam> Params
        {
            // Returns the GetOnlineReportGenerateUrlParam entries linked through the Params
            // relationship, using the role "GetOnlineReportGenerateUrlParam". For XML these are
            // written as a Params element with one GetOnlineReportGenerateUrlParam element each.
            get
            {
                // The relationship name repeats the one in the attribute. Both must match the
                // model, or the RelationshipManager cannot find the collection.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetOnlineReportGenerateUrlParam>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetOnlineReportGenerateUrlInputParamsToGetOnlineReportGenerateUrlParam", "GetOnlineReportGenerateUrlParam");
            }
            set
            {
                // A null collection is ignored. Only a non-null collection is bound through
                // InitializeRelatedCollection, so the existing Params remain otherwise.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetOnlineReportGenerateUrlParam>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetOnlineReportGenerateUrlInputParamsToGetOnlineReportGenerateUrlParam", "GetOnlineReportGenerateUrlParam", value);
                }
            }
        }

        #endregion
    }
}
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <Summary>
    /// There are no comments for Milerel.DataServices.EF.Model.OBNORA.DataModel.GetOnlineReportGenerateUrlOutput in the schema.
    /// </Summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetOnlineReportGenerateUrlOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class GetOnlineReportGenerateUrlOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetOnlineReportGenerateUrlOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Url">Initial value of the Url property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetOnlineReportGenerateUrlOutput CreateGetOnlineReportGenerateUrlOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Url, global::System.Boolean operationResult)
        {
            // Builds the URL result through the setters. Url may be null, while operationResult
            // always starts as true or false because its parameter is a plain Boolean.
            GetOnlineReportGenerateUrlOutput getOnlineReportGenerateUrlOutput = new GetOnlineReportGenerateUrlOutput();
            getOnlineReportGenerateUrlOutput.InternalKey = InternalKey;
            getOnlineReportGenerateUrlOutput.NavigationKey = NavigationKey;
            // Url is stored as given. Its setter accepts null, so an unsuccessful result can carry
            // no address.
            getOnlineReportGenerateUrlOutput.Url = Url;
            getOnlineReportGenerateUrlOutput.operationResult = operationResult;
            // This class has no navigation properties, so the returned object is complete once its
            // four scalars are set.
            return getOnlineReportGenerateUrlOutput;
        }

        #endregion
        #region Simple Properties
    
        /// <summary>
        /// There are no comments for InternalKey in the schema.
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
                // An unchanged key, including null over the initial null, returns before
                // SetValidValue can object.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The false flag rejects null for a key that already holds a value.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the result's entity key.
        /// </summary>
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// There are no comments for NavigationKey in the schema.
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
                // An unchanged NavigationKey raises nothing.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true allows NavigationKey to be null.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for NavigationKey.
        /// </summary>
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// There are no comments for Property Url in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Url
        {
            get
            {
                return _Url;
            }
            set
            {
                // String value comparison. Assigning the same Url text again does nothing.
                if (_Url != value)
                {
                    OnUrlChanging(value);
                    ReportPropertyChanging("Url");
                    // Passing true lets Url be cleared to null without an exception.
                    _Url = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Url");
                    OnUrlChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for Url.
        /// </summary>
        private global::System.String _Url;
        partial void OnUrlChanging(global::System.String value);
        partial void OnUrlChanged();
    
        /// <summary>
        /// There are no comments for Property operationResult in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                // The lifted comparison distinguishes null, false and true, so each transition
                // between them raises notices.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // The nullable overload stores the result flag, including null.
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for operationResult. The factory always gives it a Boolean.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

    }
}

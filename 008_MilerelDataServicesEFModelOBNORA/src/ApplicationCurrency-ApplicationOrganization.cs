/*
 * Defines three Entity Framework entity classes for the OBNORA data model: a currency, an exchange
 * rate between two currencies on a date, and an organization. Each class is mapped by its
 * EdmEntityType attribute to a conceptual type of the same name and is marked for both binary and
 * data-contract serialization. Each class has a static factory that builds an instance by
 * assigning its arguments through the public setters, so building an object runs the same path as
 * a later edit. Every setter follows one sequence: compare with the stored field, call a partial
 * Changing hook, report the change as starting, store the value after
 * StructuralObject.SetValidValue checks it, report the change as done, then call a partial Changed
 * hook.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;

    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ApplicationCurrency")]
    [Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class ApplicationCurrency : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Static Factory Method
        
        /// <summary>
        /// Create a new ApplicationCurrency object.
        /// </summary>
        public static ApplicationCurrency CreateApplicationCurrency(global::System.String CurrencyCode, global::System.String AddedBy, global::System.DateTime AddedOn, global::System.String CCPCurrencyCode, global::System.String ChangedBy, global::System.DateTime ChangedOn, global::System.Int64 ConcurrencyId, global::System.String CurrencyNumber, global::System.Decimal CurrencyPrecision, global::System.String CurrencySymbol, global::System.String Description)
        {
            // The factory assigns through the setters rather than the fields, so each argument
            // passes the SetValidValue check and raises change notifications. On a new object
            // every string field is still null. A null CurrencyCode argument therefore equals the
            // field, and the key setter's body is skipped, including its null check.
            ApplicationCurrency applicationCurrency = new ApplicationCurrency();
            applicationCurrency.CurrencyCode = CurrencyCode;
            applicationCurrency.AddedBy = AddedBy;
            // AddedOn is a nullable property, so the non-nullable DateTime argument widens
            // implicitly, and the factory always leaves it holding a value. The same widening
            // applies to ChangedOn, ConcurrencyId and CurrencyPrecision below; the setters still
            // accept null later.
            applicationCurrency.AddedOn = AddedOn;
            applicationCurrency.CCPCurrencyCode = CCPCurrencyCode;
            applicationCurrency.ChangedBy = ChangedBy;
            applicationCurrency.ChangedOn = ChangedOn;
            applicationCurrency.ConcurrencyId = ConcurrencyId;
            applicationCurrency.CurrencyNumber = CurrencyNumber;
            applicationCurrency.CurrencyPrecision = CurrencyPrecision;
            applicationCurrency.CurrencySymbol = CurrencySymbol;
            applicationCurrency.Description = Description;
            // The returned object is not attached to any context here; it carries only the values
            // assigned above.
            return applicationCurrency;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                // String != compares contents ordinally, so assigning "USD" over "USD" fires no
                // hooks and no notifications. Only a real change, or null against non-null, enters
                // the block.
                if (_CurrencyCode != value)
                {
                    // The Changing hook sees the incoming value before anything is reported or
                    // stored. If it throws, the field and the change-tracking state stay as they
                    // were.
                    OnCurrencyCodeChanging(value);
                    // The change is reported before the store so that tracking can capture the
                    // value the field still holds.
                    ReportPropertyChanging("CurrencyCode");
                    // Passing false makes SetValidValue throw a ConstraintException on null, which
                    // matches the key's IsNullable=false mapping. Because of the equality check
                    // above, null only reaches this call when the field currently holds a non-null
                    // string.
                    _CurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("CurrencyCode");
                    // This hook runs after ReportPropertyChanged, so code in it reads the new
                    // value already stored.
                    OnCurrencyCodeChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; it stays null on a new object until the factory or the
        /// setter assigns a different value.
        /// </summary>
        private global::System.String _CurrencyCode;
        /// <summary>
        /// These are partial hooks. If no other part of the class implements them, the calls in the
        /// setter do nothing and their argument is not evaluated.
        /// </summary>
        partial void OnCurrencyCodeChanging(global::System.String value);
        partial void OnCurrencyCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AddedBy
        {
            get
            {
                return _AddedBy;
            }
            set
            {
                // Same guard as the key: assigning an equal string skips both hooks and both
                // notifications.
                if (_AddedBy != value)
                {
                    OnAddedByChanging(value);
                    ReportPropertyChanging("AddedBy");
                    // With true, SetValidValue allows null and returns the string as given, so
                    // clearing AddedBy is permitted.
                    _AddedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                    OnAddedByChanged();
                }
            }
        }
        private global::System.String _AddedBy;
        partial void OnAddedByChanging(global::System.String value);
        partial void OnAddedByChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> AddedOn
        {
            get
            {
                return _AddedOn;
            }
            set
            {
                // Lifted != on Nullable<DateTime> treats two nulls as equal and treats null
                // against any date as a change, so clearing a set date still notifies.
                if (_AddedOn != value)
                {
                    OnAddedOnChanging(value);
                    ReportPropertyChanging("AddedOn");
                    // The value-type overload of SetValidValue takes no nullability flag, and the
                    // value is stored as given, null included.
                    _AddedOn = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddedOn");
                    OnAddedOnChanged();
                }
            }
        }
        /// <summary>
        /// Backing field; it holds null on a new object until a date is assigned.
        /// </summary>
        private Nullable<global::System.DateTime> _AddedOn;
        partial void OnAddedOnChanging(Nullable<global::System.DateTime> value);
        partial void OnAddedOnChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CCPCurrencyCode
        {
            get
            {
                return _CCPCurrencyCode;
            }
            set
            {
                // Comparison is case-sensitive, so changing "abc" to "ABC" counts as a change and
                // notifies.
                if (_CCPCurrencyCode != value)
                {
                    OnCCPCurrencyCodeChanging(value);
                    ReportPropertyChanging("CCPCurrencyCode");
                    // Like the other non-key strings here, this accepts null; only the key columns
                    // pass false.
                    _CCPCurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CCPCurrencyCode");
                    OnCCPCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _CCPCurrencyCode;
        partial void OnCCPCurrencyCodeChanging(global::System.String value);
        partial void OnCCPCurrencyCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ChangedBy
        {
            get
            {
                return _ChangedBy;
            }
            set
            {
                // The same ordinal equality guard as the other string setters.
                if (_ChangedBy != value)
                {
                    OnChangedByChanging(value);
                    ReportPropertyChanging("ChangedBy");
                    // Null is allowed, so ChangedBy can be cleared independently of ChangedOn; the
                    // two are set separately.
                    _ChangedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                    OnChangedByChanged();
                }
            }
        }
        private global::System.String _ChangedBy;
        partial void OnChangedByChanging(global::System.String value);
        partial void OnChangedByChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> ChangedOn
        {
            get
            {
                return _ChangedOn;
            }
            set
            {
                // Null over null does not notify, while a date over null does.
                if (_ChangedOn != value)
                {
                    OnChangedOnChanging(value);
                    ReportPropertyChanging("ChangedOn");
                    // Nothing here updates ChangedOn automatically; it only changes when a caller
                    // assigns it.
                    _ChangedOn = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChangedOn");
                    OnChangedOnChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _ChangedOn;
        partial void OnChangedOnChanging(Nullable<global::System.DateTime> value);
        partial void OnChangedOnChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int64> ConcurrencyId
        {
            get
            {
                return _ConcurrencyId;
            }
            set
            {
                // Compared by value like the other nullable fields, so assigning 7 over 7 leaves
                // change tracking untouched.
                if (_ConcurrencyId != value)
                {
                    OnConcurrencyIdChanging(value);
                    ReportPropertyChanging("ConcurrencyId");
                    // Stored as given; nothing in this setter increments or checks the number.
                    _ConcurrencyId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ConcurrencyId");
                    OnConcurrencyIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ConcurrencyId;
        partial void OnConcurrencyIdChanging(Nullable<global::System.Int64> value);
        partial void OnConcurrencyIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CurrencyNumber
        {
            get
            {
                return _CurrencyNumber;
            }
            set
            {
                // The value is compared as text, not as a number, so "8" and "008" count as
                // different values.
                if (_CurrencyNumber != value)
                {
                    OnCurrencyNumberChanging(value);
                    ReportPropertyChanging("CurrencyNumber");
                    // Because the value is stored as a string, leading zeros such as those in
                    // "008" are kept.
                    _CurrencyNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyNumber");
                    OnCurrencyNumberChanged();
                }
            }
        }
        private global::System.String _CurrencyNumber;
        partial void OnCurrencyNumberChanging(global::System.String value);
        partial void OnCurrencyNumberChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> CurrencyPrecision
        {
            get
            {
                return _CurrencyPrecision;
            }
            set
            {
                // Decimal equality is numeric and ignores scale, so 2 and 2.00 compare equal, and
                // assigning one over the other neither notifies nor stores the new scale.
                if (_CurrencyPrecision != value)
                {
                    OnCurrencyPrecisionChanging(value);
                    ReportPropertyChanging("CurrencyPrecision");
                    // The value-type overload applies no range check, so negative or fractional
                    // precisions are stored as given.
                    _CurrencyPrecision = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CurrencyPrecision");
                    OnCurrencyPrecisionChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _CurrencyPrecision;
        partial void OnCurrencyPrecisionChanging(Nullable<global::System.Decimal> value);
        partial void OnCurrencyPrecisionChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CurrencySymbol
        {
            get
            {
                return _CurrencySymbol;
            }
            set
            {
                // The same ordinal guard applies, so symbols that differ only in case or in
                // combining characters count as changes.
                if (_CurrencySymbol != value)
                {
                    OnCurrencySymbolChanging(value);
                    ReportPropertyChanging("CurrencySymbol");
                    // Null is accepted, so a currency may have no symbol.
                    _CurrencySymbol = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencySymbol");
                    OnCurrencySymbolChanged();
                }
            }
        }
        private global::System.String _CurrencySymbol;
        partial void OnCurrencySymbolChanging(global::System.String value);
        partial void OnCurrencySymbolChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Description
        {
            get
            {
                return _Description;
            }
            set
            {
                // Reassigning an identical description, even a long one, is detected here and
                // produces no notification.
                if (_Description != value)
                {
                    OnDescriptionChanging(value);
                    ReportPropertyChanging("Description");
                    // Null is accepted; an empty string and null compare as different, so
                    // switching between them notifies.
                    _Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                    OnDescriptionChanged();
                }
            }
        }
        private global::System.String _Description;
        partial void OnDescriptionChanging(global::System.String value);
        partial void OnDescriptionChanged();

        #endregion
    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ApplicationExchangeRate")]
    [Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class ApplicationExchangeRate : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Static Factory Method
        
        /// <summary>
        /// Create a new ApplicationExchangeRate object.
        /// </summary>
        public static ApplicationExchangeRate CreateApplicationExchangeRate(global::System.String CurrencyCodeString, global::System.String BaseCurrencyCode, global::System.DateTime XrateDate, global::System.String AddedBy, global::System.DateTime AddedOn, global::System.String ChangedBy, global::System.DateTime ChangedOn, global::System.Int64 ConcurrencyId, global::System.DateTime EndDate, global::System.String EndDateString, global::System.Decimal Xrate)
        {
            // The factory sets the three key parts first (CurrencyCodeString, BaseCurrencyCode and
            // XrateDate), then the other columns. An XrateDate equal to default(DateTime) matches
            // the new object's field, so that setter does nothing.
            ApplicationExchangeRate applicationExchangeRate = new ApplicationExchangeRate();
            applicationExchangeRate.CurrencyCodeString = CurrencyCodeString;
            applicationExchangeRate.BaseCurrencyCode = BaseCurrencyCode;
            applicationExchangeRate.XrateDate = XrateDate;
            applicationExchangeRate.AddedBy = AddedBy;
            applicationExchangeRate.AddedOn = AddedOn;
            applicationExchangeRate.ChangedBy = ChangedBy;
            applicationExchangeRate.ChangedOn = ChangedOn;
            applicationExchangeRate.ConcurrencyId = ConcurrencyId;
            // EndDate and Xrate are nullable properties, so these arguments widen implicitly, and
            // the factory never leaves them null.
            applicationExchangeRate.EndDate = EndDate;
            applicationExchangeRate.EndDateString = EndDateString;
            applicationExchangeRate.Xrate = Xrate;
            // EndDate and EndDateString are assigned independently from separate arguments;
            // nothing here keeps them consistent.
            return applicationExchangeRate;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CurrencyCodeString
        {
            get
            {
                return _CurrencyCodeString;
            }
            set
            {
                // Part one of a three-part key; equal strings skip the hooks and notifications.
                if (_CurrencyCodeString != value)
                {
                    OnCurrencyCodeStringChanging(value);
                    ReportPropertyChanging("CurrencyCodeString");
                    // Null is rejected for this key part. A rate row is identified only by the
                    // combination of this code, BaseCurrencyCode and XrateDate, so two rows may
                    // share any two of them.
                    _CurrencyCodeString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("CurrencyCodeString");
                    OnCurrencyCodeStringChanged();
                }
            }
        }
        private global::System.String _CurrencyCodeString;
        partial void OnCurrencyCodeStringChanging(global::System.String value);
        partial void OnCurrencyCodeStringChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String BaseCurrencyCode
        {
            get
            {
                return _BaseCurrencyCode;
            }
            set
            {
                if (_BaseCurrencyCode != value)
                {
                    OnBaseCurrencyCodeChanging(value);
                    ReportPropertyChanging("BaseCurrencyCode");
                    // The second key part is also non-nullable, so null throws here once the field
                    // holds a value.
                    _BaseCurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("BaseCurrencyCode");
                    OnBaseCurrencyCodeChanged();
                }
            }
        }
        private global::System.String _BaseCurrencyCode;
        partial void OnBaseCurrencyCodeChanging(global::System.String value);
        partial void OnBaseCurrencyCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.DateTime XrateDate
        {
            get
            {
                return _XrateDate;
            }
            set
            {
                // DateTime equality compares ticks and ignores Kind, so assigning the same instant
                // with a different Kind counts as unchanged, and the earlier Kind is kept.
                if (_XrateDate != value)
                {
                    OnXrateDateChanging(value);
                    ReportPropertyChanging("XrateDate");
                    // This key part is a non-nullable value type, so there is no null to reject;
                    // SetValidValue returns the date unchanged.
                    _XrateDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("XrateDate");
                    OnXrateDateChanged();
                }
            }
        }
        /// <summary>
        /// On a new object this holds DateTime.MinValue until a different date is assigned.
        /// </summary>
        private global::System.DateTime _XrateDate;
        partial void OnXrateDateChanging(global::System.DateTime value);
        partial void OnXrateDateChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AddedBy
        {
            get
            {
                return _AddedBy;
            }
            set
            {
                if (_AddedBy != value)
                {
                    OnAddedByChanging(value);
                    ReportPropertyChanging("AddedBy");
                    // Null is allowed, as for the currency entity's AddedBy.
                    _AddedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedBy");
                    OnAddedByChanged();
                }
            }
        }
        private global::System.String _AddedBy;
        partial void OnAddedByChanging(global::System.String value);
        partial void OnAddedByChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> AddedOn
        {
            get
            {
                return _AddedOn;
            }
            set
            {
                if (_AddedOn != value)
                {
                    OnAddedOnChanging(value);
                    ReportPropertyChanging("AddedOn");
                    // Stored as given; a null clears the audit date.
                    _AddedOn = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AddedOn");
                    OnAddedOnChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _AddedOn;
        partial void OnAddedOnChanging(Nullable<global::System.DateTime> value);
        partial void OnAddedOnChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ChangedBy
        {
            get
            {
                return _ChangedBy;
            }
            set
            {
                if (_ChangedBy != value)
                {
                    OnChangedByChanging(value);
                    ReportPropertyChanging("ChangedBy");
                    // Null is allowed and stored unchanged.
                    _ChangedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ChangedBy");
                    OnChangedByChanged();
                }
            }
        }
        private global::System.String _ChangedBy;
        partial void OnChangedByChanging(global::System.String value);
        partial void OnChangedByChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> ChangedOn
        {
            get
            {
                return _ChangedOn;
            }
            set
            {
                if (_ChangedOn != value)
                {
                    OnChangedOnChanging(value);
                    ReportPropertyChanging("ChangedOn");
                    // Like AddedOn, this is a nullable date whose null and non-null states count
                    // as different.
                    _ChangedOn = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ChangedOn");
                    OnChangedOnChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _ChangedOn;
        partial void OnChangedOnChanging(Nullable<global::System.DateTime> value);
        partial void OnChangedOnChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int64> ConcurrencyId
        {
            get
            {
                return _ConcurrencyId;
            }
            set
            {
                // Equal numbers skip notification; null against a number counts as a change.
                if (_ConcurrencyId != value)
                {
                    OnConcurrencyIdChanging(value);
                    ReportPropertyChanging("ConcurrencyId");
                    // Stored as given; the setter neither generates nor validates the number.
                    _ConcurrencyId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ConcurrencyId");
                    OnConcurrencyIdChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ConcurrencyId;
        partial void OnConcurrencyIdChanging(Nullable<global::System.Int64> value);
        partial void OnConcurrencyIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.DateTime> EndDate
        {
            get
            {
                return _EndDate;
            }
            set
            {
                // Lifted comparison: moving from a date to null notifies, while null over null
                // does not.
                if (_EndDate != value)
                {
                    OnEndDateChanging(value);
                    ReportPropertyChanging("EndDate");
                    // Updating EndDate does not touch EndDateString; each column changes only
                    // through its own setter.
                    _EndDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                    OnEndDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _EndDate;
        partial void OnEndDateChanging(Nullable<global::System.DateTime> value);
        partial void OnEndDateChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EndDateString
        {
            get
            {
                return _EndDateString;
            }
            set
            {
                // Ordinal string comparison, so any difference in formatting of the same date,
                // such as a different separator, counts as a change.
                if (_EndDateString != value)
                {
                    OnEndDateStringChanging(value);
                    ReportPropertyChanging("EndDateString");
                    // Null is accepted, and the text is stored without being parsed or checked
                    // against EndDate.
                    _EndDateString = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EndDateString");
                    OnEndDateStringChanged();
                }
            }
        }
        private global::System.String _EndDateString;
        partial void OnEndDateStringChanging(global::System.String value);
        partial void OnEndDateStringChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Decimal> Xrate
        {
            get
            {
                return _Xrate;
            }
            set
            {
                // Decimal comparison ignores scale, so assigning 1.50 over 1.5 is treated as
                // unchanged, and the stored scale stays that of the earlier value.
                if (_Xrate != value)
                {
                    OnXrateChanging(value);
                    ReportPropertyChanging("Xrate");
                    // Any decimal, including zero or a negative rate, passes SetValidValue
                    // unchanged; null clears the rate.
                    _Xrate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Xrate");
                    OnXrateChanged();
                }
            }
        }
        private Nullable<global::System.Decimal> _Xrate;
        partial void OnXrateChanging(Nullable<global::System.Decimal> value);
        partial void OnXrateChanged();

        #endregion
    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="ApplicationOrganization")]
    [Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class ApplicationOrganization : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Static Factory Method
        
        /// <summary>
        /// Create a new ApplicationOrganization object.
        /// </summary>
        public static ApplicationOrganization CreateApplicationOrganization(global::System.String OrganizationId, global::System.String DefaultCountryCode, global::System.String CurrencyCode)
        {
            // The factory takes only three arguments. OrganizationId is the key; the other two
            // properties accept null.
            ApplicationOrganization applicationOrganization = new ApplicationOrganization();
            applicationOrganization.OrganizationId = OrganizationId;
            applicationOrganization.DefaultCountryCode = DefaultCountryCode;
            applicationOrganization.CurrencyCode = CurrencyCode;
            return applicationOrganization;
        }

        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                // A null OrganizationId on a new object matches the null field, so the setter body
                // and its null check are skipped.
                if (_OrganizationId != value)
                {
                    OnOrganizationIdChanging(value);
                    ReportPropertyChanging("OrganizationId");
                    // Passing false rejects null for the key with a ConstraintException whenever
                    // this line is reached.
                    _OrganizationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("OrganizationId");
                    OnOrganizationIdChanged();
                }
            }
        }
        private global::System.String _OrganizationId;
        partial void OnOrganizationIdChanging(global::System.String value);
        partial void OnOrganizationIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String DefaultCountryCode
        {
            get
            {
                return _DefaultCountryCode;
            }
            set
            {
                // Ordinal comparison; an equal code causes no notification.
                if (_DefaultCountryCode != value)
                {
                    OnDefaultCountryCodeChanging(value);
                    ReportPropertyChanging("DefaultCountryCode");
                    // Null is accepted, so an organization may have no default country code.
                    _DefaultCountryCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DefaultCountryCode");
                    OnDefaultCountryCodeChanged();
                }
            }
        }
        private global::System.String _DefaultCountryCode;
        partial void OnDefaultCountryCodeChanging(global::System.String value);
        partial void OnDefaultCountryCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                // Unlike ApplicationCurrency.CurrencyCode, this CurrencyCode is not a key, so the
                // guard and the store below treat it as an ordinary nullable column.
                if (_CurrencyCode != value)
                {
                    OnCurrencyCodeChanging(value);
                    ReportPropertyChanging("CurrencyCode");
                    // Passing true accepts null. Nothing here checks the value against any
                    // ApplicationCurrency row.
                    _CurrencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                    OnCurrencyCodeChanged();
                }
            }
        }
        /// <summary>
        /// Backing field; it holds null on a new object until the factory or the setter assigns a
        /// different value.
        /// </summary>
        private global::System.String _CurrencyCode;
        partial void OnCurrencyCodeChanging(global::System.String value);
        partial void OnCurrencyCodeChanged();

        #endregion
    }

    #endregion
}

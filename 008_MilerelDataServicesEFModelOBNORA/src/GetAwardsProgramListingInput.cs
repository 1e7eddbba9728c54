/*
 * Collects the parameters of an awards program listing request as an entity. It holds an optional
 * numeric AwardId, three program codes, four filters, a currency code, a rate-structures string
 * and a nullable BypassValidation flag, beside the usual required InternalKey and optional
 * NavigationKey. The factory requires an argument for every one of these, including plain long and
 * bool values for AwardId and BypassValidation, and assigns them in parameter order through the
 * public setters. Each setter runs the same guarded sequence of Changing hook, base change report,
 * SetValidValue, completion report and Changed hook, so values set by the factory and later edits
 * are tracked alike.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetAwardsProgramListingInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class GetAwardsProgramListingInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetAwardsProgramListingInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="AwardId">Initial value of the AwardId property.</param>
        /// <param name="ProgramTypeCode">Initial value of the ProgramTypeCode property.</param>
        /// <param name="ProgramCategoryCode">Initial value of the ProgramCategoryCode property.</param>
        /// <param name="ProgramCategorySubcode">Initial value of the ProgramCategorySubcode property.</param>
        /// <param name="ProgramTypeCodeFilter">Initial value of the ProgramTypeCodeFilter property.</param>
        /// <param name="ProgramCategoryCodeFilter">Initial value of the ProgramCategoryCodeFilter property.</param>
        /// <param name="ProgramCategorySubcodeFilter">Initial value of the ProgramCategorySubcodeFilter property.</param>
        /// <param name="AwardCodeFilter">Initial value of the AwardCodeFilter property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="RateStructuresString">Initial value of the RateStructuresString property.</param>
        /// <param name="BypassValidation">Initial value of the BypassValidation property.</param>
        public static GetAwardsProgramListingInput CreateGetAwardsProgramListingInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 AwardId, global::System.String ProgramTypeCode, global::System.String ProgramCategoryCode, global::System.String ProgramCategorySubcode, global::System.String ProgramTypeCodeFilter, global::System.String ProgramCategoryCodeFilter, global::System.String ProgramCategorySubcodeFilter, global::System.String AwardCodeFilter, global::System.String CurrencyCode, global::System.String RateStructuresString, global::System.Boolean BypassValidation)
        {
            // The factory takes thirteen parameters, with nine consecutive strings after AwardId.
            // Because the codes, filters, currency and rate string share one type, an argument
            // placed in the wrong slot is not caught and lands in the neighbouring property.
            GetAwardsProgramListingInput getAwardsProgramListingInput = new GetAwardsProgramListingInput();
            // On this new object a null key equals the initial null field, so the setter's guard
            // skips validation and no exception is raised.
            getAwardsProgramListingInput.InternalKey = InternalKey;
            getAwardsProgramListingInput.NavigationKey = NavigationKey;
            // AwardId arrives as long and is widened to Nullable<long>, so a request built here
            // always has an id, 0 included; only a later assignment of null clears it.
            getAwardsProgramListingInput.AwardId = AwardId;
            // Null code and filter arguments are skipped by each setter's guard because the fields
            // start null, so they raise no change reports; non-null ones each produce one
            // Changing/Changed pair.
            getAwardsProgramListingInput.ProgramTypeCode = ProgramTypeCode;
            getAwardsProgramListingInput.ProgramCategoryCode = ProgramCategoryCode;
            getAwardsProgramListingInput.ProgramCategorySubcode = ProgramCategorySubcode;
            getAwardsProgramListingInput.ProgramTypeCodeFilter = ProgramTypeCodeFilter;
            getAwardsProgramListingInput.ProgramCategoryCodeFilter = ProgramCategoryCodeFilter;
            getAwardsProgramListingInput.ProgramCategorySubcodeFilter = ProgramCategorySubcodeFilter;
            getAwardsProgramListingInput.AwardCodeFilter = AwardCodeFilter;
            getAwardsProgramListingInput.CurrencyCode = CurrencyCode;
            getAwardsProgramListingInput.RateStructuresString = RateStructuresString;
            // The bool widens to Nullable<bool>, so BypassValidation is never null on a request
            // built here, and false is still reported as a change from the initial null.
            getAwardsProgramListingInput.BypassValidation = BypassValidation;
            return getAwardsProgramListingInput;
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
                // The key setter returns early for equal text, so re-assigning the current key is
                // free of side effects.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // isNullable false makes SetValidValue throw a ConstraintException when a set
                    // key is replaced by null, leaving the old key stored and skipping
                    // ReportPropertyChanged and OnInternalKeyChanged.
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // The navigation key may be cleared with null, matching its IsNullable=true
                    // attribute.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> AwardId
        {
            get
            {
                return _AwardId;
            }
            set
            {
                // The comparison on Nullable<long> is lifted: 5 against 5 skips the body, while
                // null against 0 counts as a change and is reported.
                if (_AwardId != value)
                {
                    OnAwardIdChanging(value);
                    ReportPropertyChanging("AwardId");
                    // This SetValidValue overload for a nullable long has no nullability flag and
                    // stores null unchecked.
                    _AwardId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AwardId");
                    OnAwardIdChanged();
                }
            }
        }
        /// <summary>
        /// The field is null until assigned, which the factory always does.
        /// </summary>
        private Nullable<global::System.Int64> _AwardId;
        partial void OnAwardIdChanging(Nullable<global::System.Int64> value);
        partial void OnAwardIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProgramTypeCode
        {
            get
            {
                // The getter returns the stored string directly, with no defaulting, so an unset
                // code reads as null.
                return _ProgramTypeCode;
            }
            set
            {
                if (_ProgramTypeCode != value)
                {
                    // OnProgramTypeCodeChanging receives the new code before the base is told
                    // about the change. Another part of this partial class can implement it to act
                    // on the incoming value; otherwise the call is removed.
                    OnProgramTypeCodeChanging(value);
                    ReportPropertyChanging("ProgramTypeCode");
                    // The isNullable argument here must agree with IsNullable=true on the
                    // attribute above; both allow the code to be null.
                    _ProgramTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramTypeCode");
                    OnProgramTypeCodeChanged();
                }
            }
        }
        private global::System.String _ProgramTypeCode;
        /// <summary>
        /// This hook is declared without a body and runs only after the new code is stored and
        /// reported.
        /// </summary>
        partial void OnProgramTypeCodeChanging(global::System.String value);
        partial void OnProgramTypeCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProgramCategoryCode
        {
            get
            {
                return _ProgramCategoryCode;
            }
            set
            {
                // Only a change in text runs the sequence below, so setting the same category code
                // again produces no notifications.
                if (_ProgramCategoryCode != value)
                {
                    OnProgramCategoryCodeChanging(value);
                    // The literal must be the exact property name, because the base class uses it
                    // to identify the member that changed; renaming the property without updating
                    // this string breaks that link.
                    ReportPropertyChanging("ProgramCategoryCode");
                    _ProgramCategoryCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramCategoryCode");
                    OnProgramCategoryCodeChanged();
                }
            }
        }
        private global::System.String _ProgramCategoryCode;
        partial void OnProgramCategoryCodeChanging(global::System.String value);
        partial void OnProgramCategoryCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProgramCategorySubcode
        {
            get
            {
                return _ProgramCategorySubcode;
            }
            set
            {
                if (_ProgramCategorySubcode != value)
                {
                    OnProgramCategorySubcodeChanging(value);
                    ReportPropertyChanging("ProgramCategorySubcode");
                    // Like the other codes, the subcode is stored as given, and null is accepted.
                    _ProgramCategorySubcode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramCategorySubcode");
                    OnProgramCategorySubcodeChanged();
                }
            }
        }
        private global::System.String _ProgramCategorySubcode;
        partial void OnProgramCategorySubcodeChanging(global::System.String value);
        partial void OnProgramCategorySubcodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProgramTypeCodeFilter
        {
            get
            {
                return _ProgramTypeCodeFilter;
            }
            set
            {
                // Filter strings are compared and stored exactly as given, with no trimming or
                // case folding here, so "A" and "a" are different values and switching between
                // them triggers both reports.
                if (_ProgramTypeCodeFilter != value)
                {
                    OnProgramTypeCodeFilterChanging(value);
                    ReportPropertyChanging("ProgramTypeCodeFilter");
                    _ProgramTypeCodeFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramTypeCodeFilter");
                    OnProgramTypeCodeFilterChanged();
                }
            }
        }
        private global::System.String _ProgramTypeCodeFilter;
        partial void OnProgramTypeCodeFilterChanging(global::System.String value);
        partial void OnProgramTypeCodeFilterChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProgramCategoryCodeFilter
        {
            get
            {
                return _ProgramCategoryCodeFilter;
            }
            set
            {
                if (_ProgramCategoryCodeFilter != value)
                {
                    // The hook sees the incoming category filter while the getter still returns
                    // the old one.
                    OnProgramCategoryCodeFilterChanging(value);
                    ReportPropertyChanging("ProgramCategoryCodeFilter");
                    _ProgramCategoryCodeFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramCategoryCodeFilter");
                    OnProgramCategoryCodeFilterChanged();
                }
            }
        }
        private global::System.String _ProgramCategoryCodeFilter;
        partial void OnProgramCategoryCodeFilterChanging(global::System.String value);
        partial void OnProgramCategoryCodeFilterChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ProgramCategorySubcodeFilter
        {
            get
            {
                return _ProgramCategorySubcodeFilter;
            }
            set
            {
                if (_ProgramCategorySubcodeFilter != value)
                {
                    OnProgramCategorySubcodeFilterChanging(value);
                    ReportPropertyChanging("ProgramCategorySubcodeFilter");
                    // A null subcode filter passes SetValidValue because isNullable is true.
                    _ProgramCategorySubcodeFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ProgramCategorySubcodeFilter");
                    OnProgramCategorySubcodeFilterChanged();
                }
            }
        }
        private global::System.String _ProgramCategorySubcodeFilter;
        partial void OnProgramCategorySubcodeFilterChanging(global::System.String value);
        partial void OnProgramCategorySubcodeFilterChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AwardCodeFilter
        {
            get
            {
                return _AwardCodeFilter;
            }
            set
            {
                if (_AwardCodeFilter != value)
                {
                    OnAwardCodeFilterChanging(value);
                    ReportPropertyChanging("AwardCodeFilter");
                    // The award code filter follows the same null-tolerant store as the other
                    // filters.
                    _AwardCodeFilter = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AwardCodeFilter");
                    OnAwardCodeFilterChanged();
                }
            }
        }
        private global::System.String _AwardCodeFilter;
        partial void OnAwardCodeFilterChanging(global::System.String value);
        partial void OnAwardCodeFilterChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CurrencyCode
        {
            get
            {
                return _CurrencyCode;
            }
            set
            {
                // No format or length check is made on the currency code here; any string, or
                // null, is stored.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RateStructuresString
        {
            get
            {
                return _RateStructuresString;
            }
            set
            {
                if (_RateStructuresString != value)
                {
                    OnRateStructuresStringChanging(value);
                    ReportPropertyChanging("RateStructuresString");
                    // The rate structures are kept as a single string; this class does not split
                    // or parse it.
                    _RateStructuresString = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructuresString");
                    OnRateStructuresStringChanged();
                }
            }
        }
        private global::System.String _RateStructuresString;
        partial void OnRateStructuresStringChanging(global::System.String value);
        partial void OnRateStructuresStringChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> BypassValidation
        {
            get
            {
                return _BypassValidation;
            }
            set
            {
                // The comparison is lifted: true against true skips the body, while null against
                // false is a change, as on the factory's first assignment.
                if (_BypassValidation != value)
                {
                    OnBypassValidationChanging(value);
                    ReportPropertyChanging("BypassValidation");
                    // The nullable Boolean overload takes no flag, so a caller can set
                    // BypassValidation back to null after creation.
                    _BypassValidation = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("BypassValidation");
                    OnBypassValidationChanged();
                }
            }
        }
        /// <summary>
        /// Null until assigned; factory-built requests always hold true or false.
        /// </summary>
        private Nullable<global::System.Boolean> _BypassValidation;
        partial void OnBypassValidationChanging(Nullable<global::System.Boolean> value);
        partial void OnBypassValidationChanged();
        #endregion
    
    }
}

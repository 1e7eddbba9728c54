/*
 * Defines two serializable Entity Framework entity classes, each holding flat scalar values plus
 * one child collection. One class carries a member directory's settings and result status; the
 * other carries the parameters for a membership order preview. In both, a static factory fills
 * every scalar property through its public setter, and each setter runs the same fixed sequence:
 * changing hook, change report, validated field write, changed report, changed hook. Each
 * instance's only state is its private backing fields and its relationship manager, which owns the
 * child collection. InternalKey is the sole entity key and the only property that rejects null.
 */
using System;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    #region Entities
    #region GetMemberDirectoryStructureOutput
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMemberDirectoryStructureOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [Serializable()]
    public partial class GetMemberDirectoryStructureOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetMemberDirectoryStructureOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="AutoSearch">Initial value of the AutoSearch property.</param>
        /// <param name="SearchButtonText">Initial value of the SearchButtonText property.</param>
        /// <param name="SearchGhostText">Initial value of the SearchGhostText property.</param>
        /// <param name="DirectoryTitle">Initial value of the DirectoryTitle property.</param>
        /// <param name="MaxResultsPerSearch">Initial value of the MaxResultsPerSearch property.</param>
        /// <param name="LocationSearchFlag">Initial value of the LocationSearchFlag property.</param>
        /// <param name="IncludeSearchOptionsFlag">Initial value of the IncludeSearchOptionsFlag property.</param>
        /// <param name="EncryptQueryStringFlag">Initial value of the EncryptQueryStringFlag property.</param>
        /// <param name="DirectoryDescription">Initial value of the DirectoryDescription property.</param>
        /// <param name="NoResultsMessageText">Initial value of the NoResultsMessageText property.</param>
        /// <param name="ErrorMessage">Initial value of the ErrorMessage property.</param>
        /// <param name="ErrorCode">Initial value of the ErrorCode property.</param>
        /// <param name="LimitAccessFlag">Initial value of the LimitAccessFlag property.</param>
        /// <param name="AccessLimitWindow">Initial value of the AccessLimitWindow property.</param>
        /// <param name="AccessLimitCount">Initial value of the AccessLimitCount property.</param>
        /// <param name="AccessDeniedErrorMessage">Initial value of the AccessDeniedErrorMessage property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static GetMemberDirectoryStructureOutput CreateGetMemberDirectoryStructureOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean AutoSearch, global::System.String SearchButtonText, global::System.String SearchGhostText, global::System.String DirectoryTitle, global::System.Int32 MaxResultsPerSearch, global::System.Boolean LocationSearchFlag, global::System.Boolean IncludeSearchOptionsFlag, global::System.Boolean EncryptQueryStringFlag, global::System.String DirectoryDescription, global::System.String NoResultsMessageText, global::System.String ErrorMessage, global::System.String ErrorCode, global::System.Boolean LimitAccessFlag, global::System.Int64 AccessLimitWindow, global::System.Int32 AccessLimitCount, global::System.String AccessDeniedErrorMessage, global::System.Boolean operationResult) {
            // The object is built with the parameterless constructor and then filled through the
            // setters rather than the fields. Every assignment below therefore runs the same
            // hooks, reports and null check as a later edit would, so a null InternalKey makes
            // SetValidValue throw before anything is returned.
            GetMemberDirectoryStructureOutput getMemberDirectoryStructureOutput = new GetMemberDirectoryStructureOutput();
            // InternalKey is assigned first, and it is the only non-nullable value, so a null key
            // fails before any other property is set.
            getMemberDirectoryStructureOutput.InternalKey = InternalKey;
            // NavigationKey accepts null, so passing null here is valid and simply leaves the
            // backing field null.
            getMemberDirectoryStructureOutput.NavigationKey = NavigationKey;
            // The parameter is a plain Boolean and converts implicitly to the Nullable<Boolean>
            // property. An object made by this factory therefore never starts with a null
            // AutoSearch; null can only be assigned later.
            getMemberDirectoryStructureOutput.AutoSearch = AutoSearch;
            getMemberDirectoryStructureOutput.SearchButtonText = SearchButtonText;
            getMemberDirectoryStructureOutput.SearchGhostText = SearchGhostText;
            getMemberDirectoryStructureOutput.DirectoryTitle = DirectoryTitle;
            // The same widening applies to Int32. For example, 25 becomes a Nullable<Int32>
            // holding 25, with no range check on zero or negative counts.
            getMemberDirectoryStructureOutput.MaxResultsPerSearch = MaxResultsPerSearch;
            getMemberDirectoryStructureOutput.LocationSearchFlag = LocationSearchFlag;
            getMemberDirectoryStructureOutput.IncludeSearchOptionsFlag = IncludeSearchOptionsFlag;
            // Because this and the other flags are passed as non-nullable Booleans, each starts as
            // true or false, never null.
            getMemberDirectoryStructureOutput.EncryptQueryStringFlag = EncryptQueryStringFlag;
            getMemberDirectoryStructureOutput.DirectoryDescription = DirectoryDescription;
            getMemberDirectoryStructureOutput.NoResultsMessageText = NoResultsMessageText;
            // ErrorMessage and ErrorCode are set like any other field; the factory does not check
            // them against operationResult or each other.
            getMemberDirectoryStructureOutput.ErrorMessage = ErrorMessage;
            getMemberDirectoryStructureOutput.ErrorCode = ErrorCode;
            getMemberDirectoryStructureOutput.LimitAccessFlag = LimitAccessFlag;
            // AccessLimitWindow is the only Int64 parameter here, and it is stored as
            // Nullable<Int64> without narrowing, so any long value passes through unchanged.
            getMemberDirectoryStructureOutput.AccessLimitWindow = AccessLimitWindow;
            getMemberDirectoryStructureOutput.AccessLimitCount = AccessLimitCount;
            getMemberDirectoryStructureOutput.AccessDeniedErrorMessage = AccessDeniedErrorMessage;
            // The lower-case name appears in the property, both hooks and the reported string, so
            // a rename must touch all of them together.
            getMemberDirectoryStructureOutput.operationResult = operationResult;
            // All nineteen parameters have been applied by this point. No children are added, so
            // the returned object's Fields collection has no members.
            return getMemberDirectoryStructureOutput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey {
            // Returns the backing field directly with no conversion or lazy load, so the value is
            // null until the factory or the setter assigns one.
            get {
                return _InternalKey;
            }
            set {
                // The string != operator compares contents. Assigning "K1" over an existing "K1"
                // skips the whole notification sequence and reports nothing.
                if (_InternalKey != value) {
                    // The changing hook runs before the field is touched, so an implementation can
                    // compare the current _InternalKey with the incoming value, or throw to stop
                    // the change before any report is made.
                    OnInternalKeyChanging(value);
                    // The property name is passed as a literal string, so it must match the
                    // property exactly for change tracking to relate the report to the mapped
                    // InternalKey member.
                    ReportPropertyChanging("InternalKey");
                    // With isNullable false, SetValidValue throws a ConstraintException for null,
                    // so the key can never be cleared. The changing hook and report have already
                    // run at that point, so a rejected null leaves a change announced that never
                    // completes.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // This report is raised only after the field holds the new value, so listeners
                    // reading InternalKey see the updated key.
                    ReportPropertyChanged("InternalKey");
                    // The changed hook runs last, after both reports, so it observes the stored
                    // key and the completed notification.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Holds the entity key. Only the setter above writes it, so every key change passes
        /// through the null check and the reports.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// This partial hook has no body here. If no body is supplied elsewhere in the partial
        /// class, the call in the setter is removed and costs nothing.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                // Two nulls compare equal, so clearing an already-null NavigationKey raises
                // nothing. Going from null to "A", or from "A" to null, counts as a change.
                if (_NavigationKey != value) {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing isNullable true lets null through, unlike the key, and the string is
                    // stored as given with no trimming.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing store for NavigationKey; it starts as null.
        /// </summary>
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> AutoSearch {
            // Returns one of three states: true, false or null. Callers that need a plain bool
            // must decide what null means.
            get {
                return _AutoSearch;
            }
            set {
                // The lifted comparison treats null and false as different, so moving from null to
                // false raises both reports even though false is bool's default.
                if (_AutoSearch != value) {
                    OnAutoSearchChanging(value);
                    ReportPropertyChanging("AutoSearch");
                    // The Nullable overload of SetValidValue takes no nullability flag and accepts
                    // null. For value-typed properties, null is allowed because of the property's
                    // type together with IsNullable true in the attribute.
                    _AutoSearch = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AutoSearch");
                    OnAutoSearchChanged();
                }
            }
        }
        /// <summary>
        /// Starts as null on a constructor-built instance and becomes non-null only through the
        /// factory or the setter.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _AutoSearch;
        partial void OnAutoSearchChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnAutoSearchChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SearchButtonText {
            get {
                return _SearchButtonText;
            }
            set {
                // The content comparison is case-sensitive, so changing "Search" to "search" is a
                // real change and raises both reports.
                if (_SearchButtonText != value) {
                    OnSearchButtonTextChanging(value);
                    ReportPropertyChanging("SearchButtonText");
                    // No length or content check is made; any string, including null, is stored as
                    // passed.
                    _SearchButtonText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SearchButtonText");
                    OnSearchButtonTextChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for SearchButtonText, written only by its setter.
        /// </summary>
        private global::System.String _SearchButtonText;
        partial void OnSearchButtonTextChanging(global::System.String value);
        partial void OnSearchButtonTextChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SearchGhostText {
            get {
                return _SearchGhostText;
            }
            set {
                // As with the other text values, an unchanged string produces no hook calls and no
                // reports.
                if (_SearchGhostText != value) {
                    OnSearchGhostTextChanging(value);
                    ReportPropertyChanging("SearchGhostText");
                    // Null is accepted here, so the value can be cleared after the factory has set
                    // it.
                    _SearchGhostText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SearchGhostText");
                    OnSearchGhostTextChanged();
                }
            }
        }
        private global::System.String _SearchGhostText;
        partial void OnSearchGhostTextChanging(global::System.String value);
        partial void OnSearchGhostTextChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String DirectoryTitle {
            get {
                return _DirectoryTitle;
            }
            set {
                // Equal titles skip notification, so repeatedly assigning the same DirectoryTitle
                // leaves change tracking untouched.
                if (_DirectoryTitle != value) {
                    OnDirectoryTitleChanging(value);
                    ReportPropertyChanging("DirectoryTitle");
                    // The value is stored without validation beyond the nullable flag.
                    _DirectoryTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DirectoryTitle");
                    OnDirectoryTitleChanged();
                }
            }
        }
        /// <summary>
        /// Holds DirectoryTitle; null until assigned.
        /// </summary>
        private global::System.String _DirectoryTitle;
        partial void OnDirectoryTitleChanging(global::System.String value);
        partial void OnDirectoryTitleChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> MaxResultsPerSearch {
            // Returns null when no limit has been set since the factory ran. A value set through
            // the factory is never null.
            get {
                return _MaxResultsPerSearch;
            }
            set {
                // Assigning 10 over 10 skips the reports. Assigning null over 10 is a change and
                // is reported.
                if (_MaxResultsPerSearch != value) {
                    OnMaxResultsPerSearchChanging(value);
                    ReportPropertyChanging("MaxResultsPerSearch");
                    // There is no range check, so zero or negative values are stored exactly as
                    // given.
                    _MaxResultsPerSearch = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MaxResultsPerSearch");
                    OnMaxResultsPerSearchChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for MaxResultsPerSearch; it is a Nullable&lt;Int32&gt;, so it has no
        /// default limit of its own.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _MaxResultsPerSearch;
        partial void OnMaxResultsPerSearchChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnMaxResultsPerSearchChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> LocationSearchFlag {
            get {
                return _LocationSearchFlag;
            }
            set {
                // The flag has three states, so true, false and null each differ from the other
                // two and any switch between them is reported.
                if (_LocationSearchFlag != value) {
                    OnLocationSearchFlagChanging(value);
                    ReportPropertyChanging("LocationSearchFlag");
                    // Stored unchanged; this setter does not consult any other flag on the entity.
                    _LocationSearchFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LocationSearchFlag");
                    OnLocationSearchFlagChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _LocationSearchFlag;
        partial void OnLocationSearchFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnLocationSearchFlagChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IncludeSearchOptionsFlag {
            get {
                return _IncludeSearchOptionsFlag;
            }
            set {
                // Same three-state comparison; reassigning the same value is silent.
                if (_IncludeSearchOptionsFlag != value) {
                    OnIncludeSearchOptionsFlagChanging(value);
                    ReportPropertyChanging("IncludeSearchOptionsFlag");
                    // Stored without cross-checks, so IncludeSearchOptionsFlag and
                    // LocationSearchFlag can take any combination.
                    _IncludeSearchOptionsFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IncludeSearchOptionsFlag");
                    OnIncludeSearchOptionsFlagChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for IncludeSearchOptionsFlag.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _IncludeSearchOptionsFlag;
        partial void OnIncludeSearchOptionsFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnIncludeSearchOptionsFlagChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> EncryptQueryStringFlag {
            get {
                return _EncryptQueryStringFlag;
            }
            set {
                // A null-to-false or false-to-null assignment is reported as a change like any
                // other.
                if (_EncryptQueryStringFlag != value) {
                    OnEncryptQueryStringFlagChanging(value);
                    ReportPropertyChanging("EncryptQueryStringFlag");
                    // Only the flag is stored; nothing in this class encrypts or reads a query
                    // string.
                    _EncryptQueryStringFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EncryptQueryStringFlag");
                    OnEncryptQueryStringFlagChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for EncryptQueryStringFlag; null until set.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _EncryptQueryStringFlag;
        partial void OnEncryptQueryStringFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnEncryptQueryStringFlagChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String DirectoryDescription {
            get {
                return _DirectoryDescription;
            }
            set {
                // Equal descriptions skip the notification sequence.
                if (_DirectoryDescription != value) {
                    OnDirectoryDescriptionChanging(value);
                    ReportPropertyChanging("DirectoryDescription");
                    // Null and any length are accepted.
                    _DirectoryDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DirectoryDescription");
                    OnDirectoryDescriptionChanged();
                }
            }
        }
        private global::System.String _DirectoryDescription;
        partial void OnDirectoryDescriptionChanging(global::System.String value);
        partial void OnDirectoryDescriptionChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NoResultsMessageText {
            get {
                return _NoResultsMessageText;
            }
            set {
                // Changes are detected by string contents, so only a different text triggers the
                // hooks.
                if (_NoResultsMessageText != value) {
                    OnNoResultsMessageTextChanging(value);
                    ReportPropertyChanging("NoResultsMessageText");
                    // The message is stored as given; this class does not format or substitute
                    // anything in it.
                    _NoResultsMessageText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NoResultsMessageText");
                    OnNoResultsMessageTextChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for NoResultsMessageText.
        /// </summary>
        private global::System.String _NoResultsMessageText;
        partial void OnNoResultsMessageTextChanging(global::System.String value);
        partial void OnNoResultsMessageTextChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ErrorMessage {
            get {
                return _ErrorMessage;
            }
            set {
                // A changed ErrorMessage is reported independently of ErrorCode; setting one does
                // not touch the other.
                if (_ErrorMessage != value) {
                    OnErrorMessageChanging(value);
                    ReportPropertyChanging("ErrorMessage");
                    // Null is allowed, so a cleared message and an absent message look the same.
                    _ErrorMessage = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ErrorMessage");
                    OnErrorMessageChanged();
                }
            }
        }
        private global::System.String _ErrorMessage;
        partial void OnErrorMessageChanging(global::System.String value);
        partial void OnErrorMessageChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ErrorCode {
            get {
                return _ErrorCode;
            }
            set {
                // ErrorCode is text, not a number, so "01" and "1" are different values and
                // switching between them is reported.
                if (_ErrorCode != value) {
                    OnErrorCodeChanging(value);
                    ReportPropertyChanging("ErrorCode");
                    // Stored without parsing; any string or null is accepted.
                    _ErrorCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ErrorCode");
                    OnErrorCodeChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for ErrorCode.
        /// </summary>
        private global::System.String _ErrorCode;
        partial void OnErrorCodeChanging(global::System.String value);
        partial void OnErrorCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> LimitAccessFlag {
            get {
                return _LimitAccessFlag;
            }
            set {
                // The setter does not read AccessLimitWindow or AccessLimitCount. The three values
                // are stored independently, so true with a null count is accepted.
                if (_LimitAccessFlag != value) {
                    OnLimitAccessFlagChanging(value);
                    ReportPropertyChanging("LimitAccessFlag");
                    // Stored as the three-state value passed in.
                    _LimitAccessFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LimitAccessFlag");
                    OnLimitAccessFlagChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for LimitAccessFlag.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _LimitAccessFlag;
        partial void OnLimitAccessFlagChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnLimitAccessFlagChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> AccessLimitWindow {
            get {
                return _AccessLimitWindow;
            }
            set {
                // Compares two Nullable<Int64> values; for example, 60 over 60 is silent, while 60
                // over null is reported.
                if (_AccessLimitWindow != value) {
                    OnAccessLimitWindowChanging(value);
                    ReportPropertyChanging("AccessLimitWindow");
                    // No range or sign check is applied to the window.
                    _AccessLimitWindow = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AccessLimitWindow");
                    OnAccessLimitWindowChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for AccessLimitWindow, the only Int64 field in this class.
        /// </summary>
        private global::System.Nullable<global::System.Int64> _AccessLimitWindow;
        partial void OnAccessLimitWindowChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnAccessLimitWindowChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> AccessLimitCount {
            get {
                return _AccessLimitCount;
            }
            set {
                // Nullable<Int32> comparison, so clearing a count of 5 to null is reported as a
                // change.
                if (_AccessLimitCount != value) {
                    OnAccessLimitCountChanging(value);
                    ReportPropertyChanging("AccessLimitCount");
                    // Stored without checking it against the window or the flag, so a zero or
                    // negative count is kept as given.
                    _AccessLimitCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AccessLimitCount");
                    OnAccessLimitCountChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for AccessLimitCount.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _AccessLimitCount;
        partial void OnAccessLimitCountChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnAccessLimitCountChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String AccessDeniedErrorMessage {
            get {
                return _AccessDeniedErrorMessage;
            }
            set {
                // Equal message text skips notification; different text, or a switch to or from
                // null, is reported.
                if (_AccessDeniedErrorMessage != value) {
                    OnAccessDeniedErrorMessageChanging(value);
                    ReportPropertyChanging("AccessDeniedErrorMessage");
                    // Nullable text, stored unchanged.
                    _AccessDeniedErrorMessage = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AccessDeniedErrorMessage");
                    OnAccessDeniedErrorMessageChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for AccessDeniedErrorMessage.
        /// </summary>
        private global::System.String _AccessDeniedErrorMessage;
        partial void OnAccessDeniedErrorMessageChanging(global::System.String value);
        partial void OnAccessDeniedErrorMessageChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> operationResult {
            // Returns the stored three-state result. A null result is possible only if the
            // property was assigned null after the factory ran.
            get {
                return _operationResult;
            }
            set {
                // A move from null to true or false is reported, as is any switch between true and
                // false.
                if (_operationResult != value) {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // Stored without checking whether ErrorMessage or ErrorCode are filled in.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for operationResult; the lower-case name is kept throughout.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();
        #endregion
        
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("Fields")]
        [XmlArrayItem(ElementName="GetMemberDirectoryStructureField", Type=typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryStructureField))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMemberDirectoryStructureOutputFieldsToGetMemberDirectoryStructureField", "GetMemberDirectoryStructureField")]
        public EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryStructureField> Fields {
            // Each get asks the relationship manager for the collection named by the relationship
            // string. The collection lives in the manager, not in a field, so repeated gets return
            // the same tracked collection for this entity.
            get {
                // The first string is the attribute's namespace, a dot and the relationship name,
                // and the second is the target role. The setter below uses the same pair, so both
                // must change together with the navigation attribute.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryStructureField>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryStructureOutputFieldsToGetMemberDirectoryStructureField", "GetMemberDirectoryStructureField");
            }
            set {
                // A null assignment is silently ignored, so Fields never becomes null through this
                // setter. A non-null collection, such as one built by the XML or data-contract
                // serializers named in the attributes, is wired to this entity under the same
                // relationship and role.
                if ((value != null)) {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryStructureField>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMemberDirectoryStructureOutputFieldsToGetMemberDirectoryStructureField", "GetMemberDirectoryStructureField", value);
                }
            }
        }
        #endregion
    }
    #endregion
    #region GetMembershipOrderPreviewInput
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMembershipOrderPreviewInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [Serializable()]
    public partial class GetMembershipOrderPreviewInput : Milerel.DataServices.Common.Interfaces.BusinessEntity {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetMembershipOrderPreviewInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="SessionStateKey">Initial value of the SessionStateKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="MembershipProductId">Initial value of the MembershipProductId property.</param>
        /// <param name="RateStructure">Initial value of the RateStructure property.</param>
        /// <param name="RateCode">Initial value of the RateCode property.</param>
        /// <param name="CurrencyCode">Initial value of the CurrencyCode property.</param>
        /// <param name="ExcludedChaptersFromWebJoin">Initial value of the ExcludedChaptersFromWebJoin property.</param>
        public static GetMembershipOrderPreviewInput CreateGetMembershipOrderPreviewInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String SessionStateKey, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.Int64 MembershipProductId, global::System.String RateStructure, global::System.String RateCode, global::System.String CurrencyCode, global::System.String ExcludedChaptersFromWebJoin) {
            // Uses the same construction pattern as the directory output: the object is filled
            // through its setters, so hooks, reports and the key's null check all apply.
            GetMembershipOrderPreviewInput getMembershipOrderPreviewInput = new GetMembershipOrderPreviewInput();
            // Key first; a null InternalKey throws before the session, customer and product values
            // are set.
            getMembershipOrderPreviewInput.InternalKey = InternalKey;
            getMembershipOrderPreviewInput.NavigationKey = NavigationKey;
            // SessionStateKey accepts null, so the factory allows a missing value here.
            getMembershipOrderPreviewInput.SessionStateKey = SessionStateKey;
            // MasterCustomerId is text while SubCustomerId is an integer; the two are stored
            // separately and never combined by this class.
            getMembershipOrderPreviewInput.MasterCustomerId = MasterCustomerId;
            // The Int32 widens to Nullable<Int32>, so an object from this factory always has a
            // SubCustomerId, such as 0.
            getMembershipOrderPreviewInput.SubCustomerId = SubCustomerId;
            // The Int64 product id widens to Nullable<Int64> unchanged; no lookup or existence
            // check happens here.
            getMembershipOrderPreviewInput.MembershipProductId = MembershipProductId;
            getMembershipOrderPreviewInput.RateStructure = RateStructure;
            getMembershipOrderPreviewInput.RateCode = RateCode;
            // CurrencyCode is stored as passed; its format and length are not checked.
            getMembershipOrderPreviewInput.CurrencyCode = CurrencyCode;
            // The value is stored exactly as passed; nothing in this class parses or splits it.
            getMembershipOrderPreviewInput.ExcludedChaptersFromWebJoin = ExcludedChaptersFromWebJoin;
            // All ten parameters are applied, and the SubProducts collection is left without
            // members.
            return getMembershipOrderPreviewInput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey {
            // Returns the entity key field directly.
            get {
                return _InternalKey;
            }
            set {
                // Content comparison on strings; assigning the same key again is silent.
                if (_InternalKey != value) {
                    // The changing hook sees both the old field value and the new one, because the
                    // field is not yet written.
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // isNullable false: a null key throws a ConstraintException after the changing
                    // steps but before the changed steps.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // Runs only if SetValidValue succeeded, so this hook never sees a rejected
                    // null.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Key backing field; only the setter writes it.
        /// </summary>
        private global::System.String _InternalKey;
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String NavigationKey {
            get {
                return _NavigationKey;
            }
            set {
                // Null-to-null is silent, while null-to-text and text-to-null are reported.
                if (_NavigationKey != value) {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Nullable text, stored as given.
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
        public global::System.String SessionStateKey {
            get {
                return _SessionStateKey;
            }
            set {
                // SessionStateKey is compared by contents, so only a different string triggers
                // notifications.
                if (_SessionStateKey != value) {
                    OnSessionStateKeyChanging(value);
                    ReportPropertyChanging("SessionStateKey");
                    // Null is accepted; the class does not validate or look up the session value.
                    _SessionStateKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionStateKey");
                    OnSessionStateKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for SessionStateKey.
        /// </summary>
        private global::System.String _SessionStateKey;
        partial void OnSessionStateKeyChanging(global::System.String value);
        partial void OnSessionStateKeyChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MasterCustomerId {
            get {
                return _MasterCustomerId;
            }
            set {
                // A case difference in MasterCustomerId counts as a change.
                if (_MasterCustomerId != value) {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    // Stored without trimming or format checks.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for MasterCustomerId.
        /// </summary>
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerId {
            get {
                return _SubCustomerId;
            }
            set {
                // The Nullable<Int32> comparison means 0 and null differ, so clearing a 0 is
                // reported.
                if (_SubCustomerId != value) {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    // No range check; negative ids are stored as given.
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for SubCustomerId.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> MembershipProductId {
            get {
                return _MembershipProductId;
            }
            set {
                // Compares Nullable<Int64> values; for example, 1001 over 1001 is silent.
                if (_MembershipProductId != value) {
                    OnMembershipProductIdChanging(value);
                    ReportPropertyChanging("MembershipProductId");
                    // The id is stored as a long, unchanged.
                    _MembershipProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembershipProductId");
                    OnMembershipProductIdChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for MembershipProductId.
        /// </summary>
        private global::System.Nullable<global::System.Int64> _MembershipProductId;
        partial void OnMembershipProductIdChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnMembershipProductIdChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RateStructure {
            get {
                return _RateStructure;
            }
            set {
                // RateStructure and RateCode are set independently, and neither setter reads the
                // other.
                if (_RateStructure != value) {
                    OnRateStructureChanging(value);
                    ReportPropertyChanging("RateStructure");
                    // Nullable text; no check that it matches RateCode.
                    _RateStructure = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RateStructure");
                    OnRateStructureChanged();
                }
            }
        }
        private global::System.String _RateStructure;
        partial void OnRateStructureChanging(global::System.String value);
        partial void OnRateStructureChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String RateCode {
            get {
                return _RateCode;
            }
            set {
                // Equal rate codes skip the notification sequence.
                if (_RateCode != value) {
                    OnRateCodeChanging(value);
                    ReportPropertyChanging("RateCode");
                    // Stored as passed, null included.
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
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String CurrencyCode {
            get {
                return _CurrencyCode;
            }
            set {
                // A case-sensitive comparison, so "usd" over "USD" is reported as a change.
                if (_CurrencyCode != value) {
                    OnCurrencyCodeChanging(value);
                    ReportPropertyChanging("CurrencyCode");
                    // Stored unchanged; there is no length or code-list check.
                    _CurrencyCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CurrencyCode");
                    OnCurrencyCodeChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for CurrencyCode.
        /// </summary>
        private global::System.String _CurrencyCode;
        partial void OnCurrencyCodeChanging(global::System.String value);
        partial void OnCurrencyCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ExcludedChaptersFromWebJoin {
            get {
                return _ExcludedChaptersFromWebJoin;
            }
            set {
                // Any textual difference, including in spacing or separators, is treated as a
                // change.
                if (_ExcludedChaptersFromWebJoin != value) {
                    OnExcludedChaptersFromWebJoinChanging(value);
                    ReportPropertyChanging("ExcludedChaptersFromWebJoin");
                    // The whole string is kept as a single value with no parsing.
                    _ExcludedChaptersFromWebJoin = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ExcludedChaptersFromWebJoin");
                    OnExcludedChaptersFromWebJoinChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for ExcludedChaptersFromWebJoin.
        /// </summary>
        private global::System.String _ExcludedChaptersFromWebJoin;
        partial void OnExcludedChaptersFromWebJoinChanging(global::System.String value);
        partial void OnExcludedChaptersFromWebJoinChanged();
        #endregion
        
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("SubProducts")]
        [XmlArrayItem(ElementName="GetMembershipOrderPreviewSubInput", Type=typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMembershipOrderPreviewSubInput))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMembershipOrderPreviewInputSubProductsToGetMembershipOrderPreviewSubInput", "GetMembershipOrderPreviewSubInput")]
        public EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMembershipOrderPreviewSubInput> SubProducts {
            // Fetches the manager-owned collection of sub-inputs for this entity; the relationship
            // and role strings must match the navigation attribute above and the setter below.
            get {
                // A new, unattached instance gets back a collection with no members rather than
                // null.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMembershipOrderPreviewSubInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMembershipOrderPreviewInputSubProductsToGetMembershipOrderPreviewSubInput", "GetMembershipOrderPreviewSubInput");
            }
            set {
                // Null is ignored, so SubProducts keeps its current collection. A non-null
                // collection, for example one produced during deserialization, is attached under
                // the same relationship and role names.
                if ((value != null)) {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMembershipOrderPreviewSubInput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMembershipOrderPreviewInputSubProductsToGetMembershipOrderPreviewSubInput", "GetMembershipOrderPreviewSubInput", value);
                }
            }
        }
        #endregion
    }
    #endregion
    #endregion
}

/*
 * Carries the result of a member-directory structure lookup as an Entity Framework entity: a key,
 * texts and flags for the directory search, access-limit settings, error details, an operation
 * result and a related collection of field entities. The static factory builds an instance by
 * passing every argument through the public setters, so the same guards and change notifications
 * apply as for later edits. Each scalar setter compares the new value with its backing field and,
 * only when they differ, calls ReportPropertyChanging, stores the value through
 * StructuralObject.SetValidValue, then calls ReportPropertyChanged. The Fields collection is kept
 * by the relationship manager rather than in a field of this class.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel {
    #region Contexts
    using System;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMemberDirectoryStructureOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class GetMemberDirectoryStructureOutput : BusinessEntity {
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
            // Starts from a new instance whose backing fields are all null, which matters for the
            // equality guards the setters run during the assignments below.
            GetMemberDirectoryStructureOutput getMemberDirectoryStructureOutput = new GetMemberDirectoryStructureOutput();
            // InternalKey is the only argument the model marks non-nullable, but because the fresh
            // field is already null, passing null here makes the setter's guard see no change, so
            // SetValidValue is never reached and no exception is thrown.
            getMemberDirectoryStructureOutput.InternalKey = InternalKey;
            getMemberDirectoryStructureOutput.NavigationKey = NavigationKey;
            // The bool argument converts implicitly to Nullable<bool>, so after the factory
            // AutoSearch and the other flag and number properties always hold a value; only later
            // setter calls can make them null.
            getMemberDirectoryStructureOutput.AutoSearch = AutoSearch;
            getMemberDirectoryStructureOutput.SearchButtonText = SearchButtonText;
            getMemberDirectoryStructureOutput.SearchGhostText = SearchGhostText;
            getMemberDirectoryStructureOutput.DirectoryTitle = DirectoryTitle;
            // Example: passing 25 stores 25 and raises both notifications, because the field was
            // null and null differs from 25.
            getMemberDirectoryStructureOutput.MaxResultsPerSearch = MaxResultsPerSearch;
            getMemberDirectoryStructureOutput.LocationSearchFlag = LocationSearchFlag;
            getMemberDirectoryStructureOutput.IncludeSearchOptionsFlag = IncludeSearchOptionsFlag;
            getMemberDirectoryStructureOutput.EncryptQueryStringFlag = EncryptQueryStringFlag;
            getMemberDirectoryStructureOutput.DirectoryDescription = DirectoryDescription;
            getMemberDirectoryStructureOutput.NoResultsMessageText = NoResultsMessageText;
            getMemberDirectoryStructureOutput.ErrorMessage = ErrorMessage;
            getMemberDirectoryStructureOutput.ErrorCode = ErrorCode;
            getMemberDirectoryStructureOutput.LimitAccessFlag = LimitAccessFlag;
            // The Int64 argument is widened into Nullable<long> with no range check, so zero or a
            // negative window is stored exactly as given.
            getMemberDirectoryStructureOutput.AccessLimitWindow = AccessLimitWindow;
            getMemberDirectoryStructureOutput.AccessLimitCount = AccessLimitCount;
            getMemberDirectoryStructureOutput.AccessDeniedErrorMessage = AccessDeniedErrorMessage;
            getMemberDirectoryStructureOutput.operationResult = operationResult;
            // Fields is not touched here; the returned entity's related collection is whatever the
            // relationship manager yields on first access.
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
            // Returns the stored key with no check; it can still be null when the setter skipped a
            // null assignment on a fresh instance.
            get {
                return _InternalKey;
            }
            set {
                // String != compares contents, so assigning "A1" over an existing "A1" does
                // nothing and raises no notifications.
                if (_InternalKey != value) {
                    // Called before the field changes, with ReportPropertyChanged after it, so
                    // listeners get the pair around the new value; swapping the order would report
                    // a change that has not happened yet.
                    ReportPropertyChanging("InternalKey");
                    // The false argument tells SetValidValue that null is not allowed, so a null
                    // reaching this line throws a ConstraintException and the field keeps its old
                    // value.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; stays null until a non-null key is assigned.
        /// </summary>
        private global::System.String _InternalKey;
        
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
                if (_NavigationKey != value) {
                    ReportPropertyChanging("NavigationKey");
                    // The true argument allows null, so clearing NavigationKey to null is accepted
                    // and, when a value was set before, reported as a change.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> AutoSearch {
            get {
                return _AutoSearch;
            }
            set {
                // Lifted Nullable comparison: null against false counts as a change while false
                // against false does not, so moving between null and false still raises
                // notifications.
                if (_AutoSearch != value) {
                    ReportPropertyChanging("AutoSearch");
                    // The Nullable overload of SetValidValue takes no nullability flag and returns
                    // the value unchanged.
                    _AutoSearch = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AutoSearch");
                }
            }
        }
        /// <summary>
        /// Three states, null, true or false; readers must handle null even though the factory
        /// never produces it.
        /// </summary>
        private Nullable<global::System.Boolean> _AutoSearch;
        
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
                // An empty string differs from null, so changing from null to "" passes this guard
                // and is reported as a change.
                if (_SearchButtonText != value) {
                    ReportPropertyChanging("SearchButtonText");
                    _SearchButtonText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SearchButtonText");
                }
            }
        }
        private global::System.String _SearchButtonText;
        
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
                if (_SearchGhostText != value) {
                    ReportPropertyChanging("SearchGhostText");
                    // Accepts null and empty text alike; no length or content rule is applied.
                    _SearchGhostText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SearchGhostText");
                }
            }
        }
        private global::System.String _SearchGhostText;
        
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
                // Same guard as the other strings: setting the current title again leaves tracking
                // untouched.
                if (_DirectoryTitle != value) {
                    ReportPropertyChanging("DirectoryTitle");
                    _DirectoryTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DirectoryTitle");
                }
            }
        }
        private global::System.String _DirectoryTitle;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> MaxResultsPerSearch {
            get {
                return _MaxResultsPerSearch;
            }
            set {
                // No bounds are checked, so zero or a negative count is stored as given; readers
                // decide what such values mean.
                if (_MaxResultsPerSearch != value) {
                    ReportPropertyChanging("MaxResultsPerSearch");
                    _MaxResultsPerSearch = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MaxResultsPerSearch");
                }
            }
        }
        /// <summary>
        /// Nullable backing field; null here means no value was supplied, which differs from 0.
        /// </summary>
        private Nullable<global::System.Int32> _MaxResultsPerSearch;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> LocationSearchFlag {
            get {
                return _LocationSearchFlag;
            }
            set {
                // Stored on its own; nothing in this class links LocationSearchFlag to the other
                // search flags.
                if (_LocationSearchFlag != value) {
                    ReportPropertyChanging("LocationSearchFlag");
                    _LocationSearchFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LocationSearchFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _LocationSearchFlag;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> IncludeSearchOptionsFlag {
            get {
                return _IncludeSearchOptionsFlag;
            }
            set {
                if (_IncludeSearchOptionsFlag != value) {
                    ReportPropertyChanging("IncludeSearchOptionsFlag");
                    // Set through the pass-through Nullable overload, so true, false and null are
                    // all kept as assigned.
                    _IncludeSearchOptionsFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IncludeSearchOptionsFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _IncludeSearchOptionsFlag;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> EncryptQueryStringFlag {
            get {
                return _EncryptQueryStringFlag;
            }
            set {
                if (_EncryptQueryStringFlag != value) {
                    ReportPropertyChanging("EncryptQueryStringFlag");
                    // Only stores the flag; nothing in this class encrypts anything.
                    _EncryptQueryStringFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EncryptQueryStringFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _EncryptQueryStringFlag;
        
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
                if (_DirectoryDescription != value) {
                    ReportPropertyChanging("DirectoryDescription");
                    // Null is allowed, so a description can be cleared after being set.
                    _DirectoryDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DirectoryDescription");
                }
            }
        }
        private global::System.String _DirectoryDescription;
        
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
                if (_NoResultsMessageText != value) {
                    ReportPropertyChanging("NoResultsMessageText");
                    // Stored verbatim; this class does not supply a default text when the value is
                    // null.
                    _NoResultsMessageText = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NoResultsMessageText");
                }
            }
        }
        private global::System.String _NoResultsMessageText;
        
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
                if (_ErrorMessage != value) {
                    ReportPropertyChanging("ErrorMessage");
                    // ErrorMessage and ErrorCode are set separately, so one can be filled while
                    // the other stays null.
                    _ErrorMessage = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ErrorMessage");
                }
            }
        }
        private global::System.String _ErrorMessage;
        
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
                // ErrorCode is a string, so codes compare by exact text: "01" and "1" are
                // different values and switching between them raises notifications.
                if (_ErrorCode != value) {
                    ReportPropertyChanging("ErrorCode");
                    _ErrorCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ErrorCode");
                }
            }
        }
        private global::System.String _ErrorCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> LimitAccessFlag {
            get {
                return _LimitAccessFlag;
            }
            set {
                if (_LimitAccessFlag != value) {
                    ReportPropertyChanging("LimitAccessFlag");
                    // Stored independently of AccessLimitWindow and AccessLimitCount; no setter
                    // checks that they agree, so the flag can be false while a count of 5 is set.
                    _LimitAccessFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LimitAccessFlag");
                }
            }
        }
        private Nullable<global::System.Boolean> _LimitAccessFlag;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> AccessLimitWindow {
            get {
                return _AccessLimitWindow;
            }
            set {
                // Held as Int64, so values beyond the Int32 range fit, for example 3000000000,
                // unlike AccessLimitCount below.
                if (_AccessLimitWindow != value) {
                    ReportPropertyChanging("AccessLimitWindow");
                    _AccessLimitWindow = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AccessLimitWindow");
                }
            }
        }
        private Nullable<global::System.Int64> _AccessLimitWindow;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> AccessLimitCount {
            get {
                return _AccessLimitCount;
            }
            set {
                if (_AccessLimitCount != value) {
                    ReportPropertyChanging("AccessLimitCount");
                    // Int32 count with no lower bound enforced; a negative count is stored as
                    // given.
                    _AccessLimitCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AccessLimitCount");
                }
            }
        }
        private Nullable<global::System.Int32> _AccessLimitCount;
        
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
                if (_AccessDeniedErrorMessage != value) {
                    ReportPropertyChanging("AccessDeniedErrorMessage");
                    // Null allowed; the text is kept separately from ErrorMessage.
                    _AccessDeniedErrorMessage = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AccessDeniedErrorMessage");
                }
            }
        }
        private global::System.String _AccessDeniedErrorMessage;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult {
            get {
                return _operationResult;
            }
            set {
                if (_operationResult != value) {
                    // The lower-case name is used as-is in both notifications, so listeners must
                    // match "operationResult" exactly.
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Three-state result: null means no result was set, as distinct from false.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("Fields")]
        [XmlArrayItem(ElementName="GetMemberDirectoryStructureField", Type=typeof(GetMemberDirectoryStructureField))]
        [SoapIgnore()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMemberDirectoryStructureOutputFieldsToGetMemberDirectoryStructureField", "GetMemberDirectoryStructureField")]
        public EntityCollection<GetMemberDirectoryStructureField> Fields {
            // Looks up the collection by full relationship name and target role name; the first
            // string is the attribute's namespace and relationship name joined by a dot, and both
            // must match the model or the lookup fails.
            get {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMemberDirectoryStructureField>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryStructureOutputFieldsToGetMemberDirectoryStructureField", "GetMemberDirectoryStructureField");
            }
            set {
                // A null assignment is ignored rather than clearing the collection, so setting
                // Fields to null leaves the existing related entities in place; a non-null
                // collection is attached under the same relationship and role.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMemberDirectoryStructureField>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryStructureOutputFieldsToGetMemberDirectoryStructureField", "GetMemberDirectoryStructureField", value);
                }
            }
        }

        #endregion

    }

    #endregion
}

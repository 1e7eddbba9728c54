/*
 * Defines two entity types for an Entity Framework object-context model. InvalidateCacheOutput is
 * a result record keyed by one string. MarketingList is keyed by three strings and holds
 * descriptive codes, dates, counters and flags, plus a collection of MarketingListDetail entries.
 * Either type can be built with new or through its static Create factory, which sends every value
 * through the same property setters used later. Each scalar setter compares the incoming value
 * with its backing field, and only when they differ does it wrap the store in a changing and a
 * changed notification for that property name, passing the value through
 * StructuralObject.SetValidValue. The detail collection has no field of its own and is fetched
 * from the entity's RelationshipManager on every read.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel {
    #region OperationImports
    /// <summary>
    /// There are no comments for InvalidateCacheOutput in the schema.
    /// </summary>
    [System.Serializable()]
    [System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="InvalidateCacheOutput")]
    public class InvalidateCacheOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity {
        /// <summary>
        /// Create a new InvalidateCacheOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Success">Initial value of the Success property.</param>
        /// <param name="ErrorMessage">Initial value of the ErrorMessage property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static InvalidateCacheOutput CreateInvalidateCacheOutput(string InternalKey, string NavigationKey, bool Success, string ErrorMessage, bool operationResult) {
            // Every backing field of this type is a string or a Nullable, so a new object starts
            // with all of them null. The assignments below go through the public setters rather
            // than the fields, so each one runs the change check, the notifications and
            // SetValidValue in turn.
            InvalidateCacheOutput invalidateCacheOutput = new InvalidateCacheOutput();
            // On a fresh object _InternalKey is null, so passing null here makes the setter's test
            // null != null false. SetValidValue is then skipped and the key stays null rather than
            // being rejected. A value such as "A1" passes the test and is stored.
            invalidateCacheOutput.InternalKey = InternalKey;
            // NavigationKey is declared nullable, so null is accepted here. On a fresh object a
            // null argument also leaves the setter's body unrun.
            invalidateCacheOutput.NavigationKey = NavigationKey;
            // Success arrives as a plain bool and converts implicitly to bool?, so an object made
            // by this factory never has a null Success. For example, false differs from the
            // initial null, so the setter fires and stores false.
            invalidateCacheOutput.Success = Success;
            // ErrorMessage is nullable text; nothing in this factory or in the setters ties its
            // value to Success or operationResult.
            invalidateCacheOutput.ErrorMessage = ErrorMessage;
            // As with Success, the factory always leaves operationResult true or false. An object
            // made with new that never has this setter called keeps it null.
            invalidateCacheOutput.operationResult = operationResult;
            // The object is returned without being added to any context here; attaching or adding
            // it is left to the caller.
            return invalidateCacheOutput;
        }
        /// <summary>
        /// There are no comments for InternalKey in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string InternalKey {
            get {
                return this._InternalKey;
            }
            // Each setter follows the same three steps: compare with the field, report the change,
            // then store the checked value. Nothing happens when the value is unchanged.
            set {
                // String != compares contents, not references. Assigning an equal string, such as
                // "K" over "K", therefore raises no notifications and leaves the field untouched.
                if ((this._InternalKey != value)) {
                    // Runs while the field still holds the old value. ReportPropertyChanged
                    // follows only after the write, so each pair of calls frames exactly one
                    // change.
                    this.ReportPropertyChanging("InternalKey");
                    // The false argument marks the key as non-nullable, so null is rejected here
                    // with an exception. That can only happen when the field already holds a
                    // value, for example setting null over "A1". ReportPropertyChanging has
                    // already run by then, and the changed notification is never raised.
                    this._InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Holds the entity key; it stays null until a non-null value is assigned, because the
        /// setter skips null over null.
        /// </summary>
        private string _InternalKey;

        /// <summary>
        /// There are no comments for NavigationKey in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string NavigationKey {
            get {
                return this._NavigationKey;
            }
            set {
                // Setting this to its current value, including null over null, skips both
                // notifications.
                if ((this._NavigationKey != value)) {
                    this.ReportPropertyChanging("NavigationKey");
                    // The true argument lets null through, so clearing "N1" to null fires both
                    // notifications and stores null.
                    this._NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// Optional string with no key role, unlike _InternalKey.
        /// </summary>
        private string _NavigationKey;

        /// <summary>
        /// There are no comments for Success in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<bool> Success {
            get {
                return this._Success;
            }
            set {
                // The != here is lifted over bool?: null against true differs, but null against
                // null does not. Assigning null to an unset Success therefore does nothing.
                if ((this._Success != value)) {
                    this.ReportPropertyChanging("Success");
                    // This Nullable overload of SetValidValue takes no nullability flag, so a null
                    // value is stored as given, which matches IsNullable=true on the attribute.
                    this._Success = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("Success");
                }
            }
        }
        /// <summary>
        /// Three states are possible: null when never set, true, or false.
        /// </summary>
        private global::System.Nullable<bool> _Success;

        /// <summary>
        /// There are no comments for ErrorMessage in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ErrorMessage {
            get {
                return this._ErrorMessage;
            }
            set {
                // Changing one message to a different string, or to null, fires the pair of
                // notifications. Repeating the same text does not.
                if ((this._ErrorMessage != value)) {
                    this.ReportPropertyChanging("ErrorMessage");
                    // The true argument allows the message to be cleared to null.
                    this._ErrorMessage = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ErrorMessage");
                }
            }
        }
        /// <summary>
        /// Carries no link to any other field of this type; the setters of this class never write
        /// it on another's behalf.
        /// </summary>
        private string _ErrorMessage;

        /// <summary>
        /// There are no comments for operationResult in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<bool> operationResult {
            get {
                return this._operationResult;
            }
            set {
                // The same lifted comparison as Success: going from true to null counts as a
                // change, and null to null does not.
                if ((this._operationResult != value)) {
                    this.ReportPropertyChanging("operationResult");
                    // Stored as given, null included, since the property is declared nullable.
                    this._operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Starts null on an object built with new and keeps that value until the setter is used.
        /// </summary>
        private global::System.Nullable<bool> _operationResult;
    }
    #endregion
    
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MarketingList")]
    public class MarketingList : Milerel.DataServices.Common.Interfaces.BusinessEntity {
        /// <summary>
        /// Create a new MarketingList object.
        /// </summary>
        /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
        /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
        /// <param name="ListCode">Initial value of the ListCode property.</param>
        /// <param name="CreationMethodCode">Initial value of the CreationMethodCode property.</param>
        /// <param name="ListSourceCode">Initial value of the ListSourceCode property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="ListSubjectCode">Initial value of the ListSubjectCode property.</param>
        /// <param name="DepartmentCode">Initial value of the DepartmentCode property.</param>
        /// <param name="CampaignCode">Initial value of the CampaignCode property.</param>
        /// <param name="ListCategory">Initial value of the ListCategory property.</param>
        /// <param name="ListCreationDate">Initial value of the ListCreationDate property.</param>
        /// <param name="SubmittedJobId">Initial value of the SubmittedJobId property.</param>
        /// <param name="UsageExhaustedFlag">Initial value of the UsageExhaustedFlag property.</param>
        /// <param name="ExcludeRemovalFlag">Initial value of the ExcludeRemovalFlag property.</param>
        /// <param name="RegenerationFrequencyCode">Initial value of the RegenerationFrequencyCode property.</param>
        /// <param name="LyrisTemplate">Initial value of the LyrisTemplate property.</param>
        /// <param name="LyrisSegmentName">Initial value of the LyrisSegmentName property.</param>
        /// <param name="LyrisSegmentFlag">Initial value of the LyrisSegmentFlag property.</param>
        /// <param name="ListDeletedFlag">Initial value of the ListDeletedFlag property.</param>
        /// <param name="ListDeletedDate">Initial value of the ListDeletedDate property.</param>
        /// <param name="ListDeletedOperator">Initial value of the ListDeletedOperator property.</param>
        /// <param name="RecordsUploaded">Initial value of the RecordsUploaded property.</param>
        /// <param name="ProspectsReferenced">Initial value of the ProspectsReferenced property.</param>
        /// <param name="NewProspectsAdded">Initial value of the NewProspectsAdded property.</param>
        /// <param name="RemovalsRejected">Initial value of the RemovalsRejected property.</param>
        /// <param name="CustomersReferenced">Initial value of the CustomersReferenced property.</param>
        /// <param name="RecordsRejected">Initial value of the RecordsRejected property.</param>
        /// <param name="MemberOnlyFlag">Initial value of the MemberOnlyFlag property.</param>
        public static MarketingList CreateMarketingList(string OrganizationId, string OrganizationUnitId, string ListCode, string CreationMethodCode, string ListSourceCode, string Description, string ListSubjectCode, string DepartmentCode, string CampaignCode, string ListCategory, global::System.DateTime ListCreationDate, long SubmittedJobId, bool UsageExhaustedFlag, bool ExcludeRemovalFlag, string RegenerationFrequencyCode, string LyrisTemplate, string LyrisSegmentName, bool LyrisSegmentFlag, bool ListDeletedFlag, global::System.DateTime ListDeletedDate, string ListDeletedOperator, long RecordsUploaded, long ProspectsReferenced, long NewProspectsAdded, long RemovalsRejected, long CustomersReferenced, long RecordsRejected, bool MemberOnlyFlag) {
            // The twenty-eight parameters map one to one, in order, onto same-named properties.
            // When adding a column, keep the parameter list and the assignments aligned, because
            // neighbouring string parameters of the same type would swap silently.
            MarketingList marketingList = new MarketingList();
            // OrganizationId, OrganizationUnitId and ListCode together form the composite entity
            // key. All three are declared non-nullable, but on a fresh object a null argument
            // leaves the field null without an exception, because the setter sees no change.
            marketingList.OrganizationId = OrganizationId;
            marketingList.OrganizationUnitId = OrganizationUnitId;
            // Third and last key part; the remaining assignments are ordinary nullable columns.
            marketingList.ListCode = ListCode;
            // The string columns from here to ListCategory all accept null, since their setters
            // pass true to SetValidValue.
            marketingList.CreationMethodCode = CreationMethodCode;
            marketingList.ListSourceCode = ListSourceCode;
            marketingList.Description = Description;
            marketingList.ListSubjectCode = ListSubjectCode;
            marketingList.DepartmentCode = DepartmentCode;
            marketingList.CampaignCode = CampaignCode;
            marketingList.ListCategory = ListCategory;
            // ListCreationDate is passed as a plain DateTime, so the factory always fills it. A
            // caller without a date can clear it afterwards only by setting the property to null.
            marketingList.ListCreationDate = ListCreationDate;
            // A long here but long? on the entity: passing 0 stores 0 rather than null. Because 0
            // differs from the initial null, the notifications fire.
            marketingList.SubmittedJobId = SubmittedJobId;
            // Both flag parameters are plain bools, so the factory fixes each to true or false,
            // never null.
            marketingList.UsageExhaustedFlag = UsageExhaustedFlag;
            marketingList.ExcludeRemovalFlag = ExcludeRemovalFlag;
            marketingList.RegenerationFrequencyCode = RegenerationFrequencyCode;
            // The three Lyris values are copied unchanged, two as nullable strings and one as a
            // bool that becomes non-null bool?.
            marketingList.LyrisTemplate = LyrisTemplate;
            marketingList.LyrisSegmentName = LyrisSegmentName;
            marketingList.LyrisSegmentFlag = LyrisSegmentFlag;
            // The factory always sets ListDeletedFlag and ListDeletedDate together, even when the
            // flag is false. The code imposes no rule linking the date to the flag.
            marketingList.ListDeletedFlag = ListDeletedFlag;
            marketingList.ListDeletedDate = ListDeletedDate;
            // Nullable string; null is accepted.
            marketingList.ListDeletedOperator = ListDeletedOperator;
            // Each of the six counters is a long here but long? on the entity. The factory never
            // leaves one null, whereas an object built with new starts with every counter null,
            // not 0.
            marketingList.RecordsUploaded = RecordsUploaded;
            marketingList.ProspectsReferenced = ProspectsReferenced;
            marketingList.NewProspectsAdded = NewProspectsAdded;
            marketingList.RemovalsRejected = RemovalsRejected;
            marketingList.CustomersReferenced = CustomersReferenced;
            marketingList.RecordsRejected = RecordsRejected;
            // Last assignment; no navigation collection is set by the factory, so
            // MarketingListDetail is read lazily from the relationship manager.
            marketingList.MemberOnlyFlag = MemberOnlyFlag;
            // Returned without being added to any context or checked against other lists for a
            // duplicate key.
            return marketingList;
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string OrganizationId {
            get {
                return this._OrganizationId;
            }
            set {
                // Contents comparison: a repeated OrganizationId raises no notification.
                if ((this._OrganizationId != value)) {
                    this.ReportPropertyChanging("OrganizationId");
                    // Non-nullable key part: null over an existing value throws after the changing
                    // notification has already been reported.
                    this._OrganizationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("OrganizationId");
                }
            }
        }
        /// <summary>
        /// One third of the composite key.
        /// </summary>
        private string _OrganizationId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string OrganizationUnitId {
            get {
                return this._OrganizationUnitId;
            }
            set {
                // Same pattern as OrganizationId; only a differing value reaches the
                // notifications.
                if ((this._OrganizationUnitId != value)) {
                    this.ReportPropertyChanging("OrganizationUnitId");
                    // False again, so a non-null value cannot be replaced by null.
                    this._OrganizationUnitId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }
        /// <summary>
        /// Second of the three key parts.
        /// </summary>
        private string _OrganizationUnitId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public string ListCode {
            get {
                return this._ListCode;
            }
            set {
                // A value that differs only in case, such as "ab" against "AB", counts as a
                // change, because string != is ordinal.
                if ((this._ListCode != value)) {
                    this.ReportPropertyChanging("ListCode");
                    // The last key part is also non-nullable, so null is rejected once a value is
                    // present.
                    this._ListCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("ListCode");
                }
            }
        }
        /// <summary>
        /// Third key part; the value combines with OrganizationId and OrganizationUnitId to
        /// identify a list.
        /// </summary>
        private string _ListCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string CreationMethodCode {
            get {
                return this._CreationMethodCode;
            }
            set {
                if ((this._CreationMethodCode != value)) {
                    this.ReportPropertyChanging("CreationMethodCode");
                    // Nullable code column: null passes SetValidValue because of the true
                    // argument.
                    this._CreationMethodCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CreationMethodCode");
                }
            }
        }
        /// <summary>
        /// Not part of the key, so it may be changed or cleared freely.
        /// </summary>
        private string _CreationMethodCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ListSourceCode {
            get {
                return this._ListSourceCode;
            }
            set {
                if ((this._ListSourceCode != value)) {
                    this.ReportPropertyChanging("ListSourceCode");
                    // Same nullable-string handling as CreationMethodCode.
                    this._ListSourceCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ListSourceCode");
                }
            }
        }
        private string _ListSourceCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string Description {
            get {
                return this._Description;
            }
            set {
                // An empty string and null differ here, so replacing "" with null counts as a
                // change and fires both notifications.
                if ((this._Description != value)) {
                    this.ReportPropertyChanging("Description");
                    // Null is allowed, so Description can be cleared.
                    this._Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("Description");
                }
            }
        }
        private string _Description;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ListSubjectCode {
            get {
                return this._ListSubjectCode;
            }
            set {
                if ((this._ListSubjectCode != value)) {
                    this.ReportPropertyChanging("ListSubjectCode");
                    this._ListSubjectCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ListSubjectCode");
                }
            }
        }
        private string _ListSubjectCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string DepartmentCode {
            get {
                return this._DepartmentCode;
            }
            set {
                if ((this._DepartmentCode != value)) {
                    this.ReportPropertyChanging("DepartmentCode");
                    // Nullable string column, stored through the same SetValidValue overload as
                    // the other code columns.
                    this._DepartmentCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("DepartmentCode");
                }
            }
        }
        private string _DepartmentCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string CampaignCode {
            get {
                return this._CampaignCode;
            }
            set {
                if ((this._CampaignCode != value)) {
                    this.ReportPropertyChanging("CampaignCode");
                    // Null is accepted, so a list can have no campaign code.
                    this._CampaignCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("CampaignCode");
                }
            }
        }
        private string _CampaignCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ListCategory {
            get {
                return this._ListCategory;
            }
            set {
                if ((this._ListCategory != value)) {
                    this.ReportPropertyChanging("ListCategory");
                    // Same nullable handling; no set of permitted values is checked here.
                    this._ListCategory = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ListCategory");
                }
            }
        }
        private string _ListCategory;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> ListCreationDate {
            get {
                return this._ListCreationDate;
            }
            set {
                // The lifted comparison checks HasValue and then the DateTime ticks. DateTime
                // equality ignores Kind, so two dates with equal ticks but different Kind compare
                // equal and no change is reported.
                if ((this._ListCreationDate != value)) {
                    this.ReportPropertyChanging("ListCreationDate");
                    // Stored as given; null is accepted, matching IsNullable=true.
                    this._ListCreationDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ListCreationDate");
                }
            }
        }
        /// <summary>
        /// Null on an object built with new, but always filled by the factory.
        /// </summary>
        private global::System.Nullable<global::System.DateTime> _ListCreationDate;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<long> SubmittedJobId {
            get {
                return this._SubmittedJobId;
            }
            set {
                // Lifted long? comparison: replacing 5 with 5 does nothing, but replacing null
                // with 0 is a change.
                if ((this._SubmittedJobId != value)) {
                    this.ReportPropertyChanging("SubmittedJobId");
                    // The job id is stored unchanged; no range check applies, so negative values
                    // are kept.
                    this._SubmittedJobId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubmittedJobId");
                }
            }
        }
        private global::System.Nullable<long> _SubmittedJobId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<bool> UsageExhaustedFlag {
            get {
                return this._UsageExhaustedFlag;
            }
            set {
                // Lifted bool? comparison: false and null count as different values, so setting
                // false on an unset flag fires the notifications.
                if ((this._UsageExhaustedFlag != value)) {
                    this.ReportPropertyChanging("UsageExhaustedFlag");
                    // Accepts null, so the flag can return to the unset state.
                    this._UsageExhaustedFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("UsageExhaustedFlag");
                }
            }
        }
        private global::System.Nullable<bool> _UsageExhaustedFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<bool> ExcludeRemovalFlag {
            get {
                return this._ExcludeRemovalFlag;
            }
            set {
                if ((this._ExcludeRemovalFlag != value)) {
                    this.ReportPropertyChanging("ExcludeRemovalFlag");
                    // Same three-state handling as UsageExhaustedFlag.
                    this._ExcludeRemovalFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ExcludeRemovalFlag");
                }
            }
        }
        private global::System.Nullable<bool> _ExcludeRemovalFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string RegenerationFrequencyCode {
            get {
                return this._RegenerationFrequencyCode;
            }
            set {
                if ((this._RegenerationFrequencyCode != value)) {
                    this.ReportPropertyChanging("RegenerationFrequencyCode");
                    // Nullable code column; any string, including an empty one, is stored.
                    this._RegenerationFrequencyCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("RegenerationFrequencyCode");
                }
            }
        }
        private string _RegenerationFrequencyCode;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string LyrisTemplate {
            get {
                return this._LyrisTemplate;
            }
            set {
                if ((this._LyrisTemplate != value)) {
                    this.ReportPropertyChanging("LyrisTemplate");
                    // Nullable string; stored as given.
                    this._LyrisTemplate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("LyrisTemplate");
                }
            }
        }
        private string _LyrisTemplate;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string LyrisSegmentName {
            get {
                return this._LyrisSegmentName;
            }
            set {
                if ((this._LyrisSegmentName != value)) {
                    this.ReportPropertyChanging("LyrisSegmentName");
                    // Nullable string; the value is not compared with LyrisTemplate or checked
                    // against it.
                    this._LyrisSegmentName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("LyrisSegmentName");
                }
            }
        }
        private string _LyrisSegmentName;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<bool> LyrisSegmentFlag {
            get {
                return this._LyrisSegmentFlag;
            }
            set {
                if ((this._LyrisSegmentFlag != value)) {
                    this.ReportPropertyChanging("LyrisSegmentFlag");
                    // The flag and LyrisSegmentName are set independently; neither setter touches
                    // the other.
                    this._LyrisSegmentFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("LyrisSegmentFlag");
                }
            }
        }
        private global::System.Nullable<bool> _LyrisSegmentFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<bool> ListDeletedFlag {
            get {
                return this._ListDeletedFlag;
            }
            set {
                if ((this._ListDeletedFlag != value)) {
                    this.ReportPropertyChanging("ListDeletedFlag");
                    // Setting this flag does not touch ListDeletedDate or ListDeletedOperator;
                    // each of the three must be assigned on its own.
                    this._ListDeletedFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ListDeletedFlag");
                }
            }
        }
        private global::System.Nullable<bool> _ListDeletedFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.DateTime> ListDeletedDate {
            get {
                return this._ListDeletedDate;
            }
            set {
                if ((this._ListDeletedDate != value)) {
                    this.ReportPropertyChanging("ListDeletedDate");
                    // Dates that differ only in Kind compare equal here, as with ListCreationDate,
                    // so no change is reported for them.
                    this._ListDeletedDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ListDeletedDate");
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _ListDeletedDate;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public string ListDeletedOperator {
            get {
                return this._ListDeletedOperator;
            }
            set {
                if ((this._ListDeletedOperator != value)) {
                    this.ReportPropertyChanging("ListDeletedOperator");
                    // Nullable string; null clears the operator.
                    this._ListDeletedOperator = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("ListDeletedOperator");
                }
            }
        }
        private string _ListDeletedOperator;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<long> RecordsUploaded {
            get {
                return this._RecordsUploaded;
            }
            set {
                if ((this._RecordsUploaded != value)) {
                    this.ReportPropertyChanging("RecordsUploaded");
                    // Any long, including negative values, is stored without a range check.
                    this._RecordsUploaded = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("RecordsUploaded");
                }
            }
        }
        private global::System.Nullable<long> _RecordsUploaded;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<long> ProspectsReferenced {
            get {
                return this._ProspectsReferenced;
            }
            set {
                if ((this._ProspectsReferenced != value)) {
                    this.ReportPropertyChanging("ProspectsReferenced");
                    // Setting null over a count fires both notifications and stores null.
                    this._ProspectsReferenced = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ProspectsReferenced");
                }
            }
        }
        private global::System.Nullable<long> _ProspectsReferenced;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<long> NewProspectsAdded {
            get {
                return this._NewProspectsAdded;
            }
            set {
                if ((this._NewProspectsAdded != value)) {
                    this.ReportPropertyChanging("NewProspectsAdded");
                    // Stored as given through the Nullable overload of SetValidValue.
                    this._NewProspectsAdded = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("NewProspectsAdded");
                }
            }
        }
        private global::System.Nullable<long> _NewProspectsAdded;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<long> RemovalsRejected {
            get {
                return this._RemovalsRejected;
            }
            set {
                if ((this._RemovalsRejected != value)) {
                    this.ReportPropertyChanging("RemovalsRejected");
                    // Independent of the other counters; no sum or consistency check runs across
                    // them.
                    this._RemovalsRejected = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("RemovalsRejected");
                }
            }
        }
        private global::System.Nullable<long> _RemovalsRejected;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<long> CustomersReferenced {
            get {
                return this._CustomersReferenced;
            }
            set {
                if ((this._CustomersReferenced != value)) {
                    this.ReportPropertyChanging("CustomersReferenced");
                    // Same handling as the other long? counters.
                    this._CustomersReferenced = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("CustomersReferenced");
                }
            }
        }
        private global::System.Nullable<long> _CustomersReferenced;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<long> RecordsRejected {
            get {
                return this._RecordsRejected;
            }
            set {
                if ((this._RecordsRejected != value)) {
                    this.ReportPropertyChanging("RecordsRejected");
                    // Null and 0 are distinct states here, so code that reads the counter must
                    // handle HasValue being false.
                    this._RecordsRejected = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("RecordsRejected");
                }
            }
        }
        private global::System.Nullable<long> _RecordsRejected;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<bool> MemberOnlyFlag {
            get {
                return this._MemberOnlyFlag;
            }
            set {
                // Lifted bool? comparison; null against false counts as a change.
                if ((this._MemberOnlyFlag != value)) {
                    this.ReportPropertyChanging("MemberOnlyFlag");
                    // The last scalar column; like the other flags it accepts null.
                    this._MemberOnlyFlag = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("MemberOnlyFlag");
                }
            }
        }
        private global::System.Nullable<bool> _MemberOnlyFlag;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MarketingListToMarketingListDetail", "MarketingListDetail")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<MarketingListDetail> MarketingListDetail {
            get {
                // Reads the collection from the relationship manager on every access instead of
                // from a field. The relationship name is namespace-qualified, and the second
                // argument is the target role; both must match the model's association for the
                // lookup to work. The cast reaches RelationshipManager through the
                // IEntityWithRelationships interface.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.GetRelatedCollection<MarketingListDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MarketingListToMarketingListDetail", "MarketingListDetail");
            }
            // XmlIgnore and SoapIgnore make the XML and SOAP serializers skip this property, while
            // DataMember keeps it in DataContract serialization, where IsReference=true on the
            // class writes shared objects once.
            set {
                // A null assignment is ignored and leaves the current collection in place. Only a
                // non-null collection is handed to InitializeRelatedCollection, under the same
                // relationship and role names the getter uses.
                if ((value != null)) {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)(this)).RelationshipManager.InitializeRelatedCollection<MarketingListDetail>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MarketingListToMarketingListDetail", "MarketingListDetail", value);
                }
            }
        }
    }
    #endregion
    
}

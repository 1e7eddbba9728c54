#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities

    #region MobileGetMeetingAgendaOutput
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetMeetingAgendaOutput")]
    public partial class MobileGetMeetingAgendaOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new MobileGetMeetingAgendaOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="NoDataFound">Initial value of NoDataFound.</param>
        /// <param name="operationResult">Initial value of operationResult.</param>
        public static MobileGetMeetingAgendaOutput CreateMobileGetMeetingAgendaOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean NoDataFound, global::System.Boolean operationResult)
        {
            // The parameterless constructor leaves every field at its default, null for the
            // strings and the nullable flags, so each assignment below differs from the stored
            // value and goes through the full setter sequence. The Boolean parameters are
            // non-nullable, so an object built here always starts with NoDataFound and
            // operationResult holding true or false, never null, even though the properties
            // themselves allow null.
            MobileGetMeetingAgendaOutput mobileGetMeetingAgendaOutput = new MobileGetMeetingAgendaOutput();
            // InternalKey is assigned first, so a null key makes SetValidValue throw a
            // ConstraintException before any other property is set, and the half-built object is
            // never returned to the caller.
            mobileGetMeetingAgendaOutput.InternalKey = InternalKey;
            mobileGetMeetingAgendaOutput.NavigationKey = NavigationKey;
            // A plain bool converts implicitly to bool? here. Passing false still changes the
            // field, because the fresh object holds null and the lifted comparison null != false
            // is true.
            mobileGetMeetingAgendaOutput.NoDataFound = NoDataFound;
            mobileGetMeetingAgendaOutput.operationResult = operationResult;
            return mobileGetMeetingAgendaOutput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String InternalKey
        {
            // Returns the backing field directly, with no lazy load or default substitution, so an
            // instance made with new rather than the factory reports null until a value is
            // assigned.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares contents, not references, so assigning an equal string held
                // in a different instance, for example "A1" read twice from a stream, skips the
                // hooks and both change reports.
                if (_InternalKey != value)
                {
                    // The changing hook receives the incoming value while _InternalKey still holds
                    // the old one, so an implementation in another part of this partial class can
                    // compare the two or throw to stop the assignment before anything is reported.
                    OnInternalKeyChanging(value);
                    // The literal must stay identical to the property name, since this string is
                    // the only link between the change report and the property; renaming the
                    // property without updating the literals here and below would misdirect the
                    // reports.
                    ReportPropertyChanging("InternalKey");
                    // The false argument marks the key as non-nullable: SetValidValue throws a
                    // ConstraintException on null, and the field keeps its previous value. A
                    // non-null string comes back unchanged.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // The done report comes only after the field holds the new value, so anything
                    // reacting to it reads the updated key.
                    ReportPropertyChanged("InternalKey");
                    // Runs last, after the store and both reports, so an implementation sees a
                    // fully settled property.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Holds the entity key; it stays null only on an instance made with new whose key has not
        /// yet been set, since the setter refuses null.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Partial method declarations with no implementing body act as no-ops: the calls in the
        /// setter vanish and their arguments are not evaluated. Adding a body in another part of
        /// the class switches them on without touching this code.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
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
                // NavigationKey accepts null, so null to null is treated as no change and fires
                // nothing, while null to "x" or "x" to null runs the full sequence.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets SetValidValue hand null through instead of throwing,
                    // matching IsNullable=true on the mapping attribute.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        /// <summary>
        /// Unlike the key field, null here is a valid steady state, both before first assignment
        /// and after an explicit null assignment.
        /// </summary>
        private global::System.String _NavigationKey;
        partial void OnNavigationKeyChanging(global::System.String value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> NoDataFound
        {
            get
            {
                return _NoDataFound;
            }
            set
            {
                // Lifted comparison on bool?: null vs false and false vs true count as changes,
                // while null vs null and true vs true do not. Assigning true twice therefore
                // reports only once.
                if (_NoDataFound != value)
                {
                    OnNoDataFoundChanging(value);
                    ReportPropertyChanging("NoDataFound");
                    // The nullable overload of SetValidValue performs no null check and returns
                    // its argument, so any of null, true or false is stored as given.
                    _NoDataFound = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NoDataFound");
                    OnNoDataFoundChanged();
                }
            }
        }
        /// <summary>
        /// Null is distinct from false; a consumer reading this flag must treat null as unset
        /// rather than as no data missing.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _NoDataFound;
        partial void OnNoDataFoundChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnNoDataFoundChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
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
                // Same lifted bool? check as NoDataFound; setting operationResult to null from
                // true is a change and fires both hooks and both reports.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // Stored through the nullable overload, so null survives even though the
                    // factory only ever supplies true or false.
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Kept separate from NoDataFound; the two flags are set independently and nothing here
        /// ties one to the other.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArray("AgendaList")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName = "MobileMeetingAgenda", Type = typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingAgenda))]
        [global::System.Xml.Serialization.SoapIgnore]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetMeetingAgendaOutputAgendaListToMobileMeetingAgenda", "MobileMeetingAgenda")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingAgenda> AgendaList
        {
            // No backing field exists for the collection; it lives in the relationship manager, so
            // every read goes through the cast to IEntityWithRelationships below.
            get
            {
                // Asks the relationship manager for the collection end named by the fully
                // qualified relationship string and the MobileMeetingAgenda role. Both strings
                // must match the EdmRelationshipNavigationProperty attribute above, namespace plus
                // relationship name and target role. The manager creates the collection on first
                // request, so the getter does not return null.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingAgenda>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingAgendaOutputAgendaListToMobileMeetingAgenda", "MobileMeetingAgenda");
            }
            // Lets serializers that populate properties by assignment hand in a complete
            // collection for this relationship end.
            set
            {
                // A null assignment is ignored, so the collection cannot be cleared by setting the
                // property to null; remove items from the collection instead. A non-null
                // collection is handed to InitializeRelatedCollection under the same relationship
                // and role names the getter uses.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingAgenda>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingAgendaOutputAgendaListToMobileMeetingAgenda", "MobileMeetingAgenda", value);
                }
            }
        }

        #endregion
    }

    #endregion

    #region MobileGetMeetingListingInput
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetMeetingListingInput")]
    public partial class MobileGetMeetingListingInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new MobileGetMeetingListingInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="IsStaffMember">Initial value of IsStaffMember.</param>
        /// <param name="IsMember">Initial value of IsMember.</param>
        /// <param name="FromMonth">Initial value of FromMonth.</param>
        /// <param name="ToMonth">Initial value of ToMonth.</param>
        /// <param name="OrgID">Initial value of OrgID.</param>
        /// <param name="OrgUnitID">Initial value of OrgUnitID.</param>
        /// <param name="MasterCustomerId">Initial value of MasterCustomerId.</param>
        /// <param name="SubCustomerId">Initial value of SubCustomerId.</param>
        /// <param name="QualifiedRateStructures">Initial value of QualifiedRateStructures.</param>
        /// <param name="StartIndex">Initial value of StartIndex.</param>
        /// <param name="ItemsPerPage">Initial value of ItemsPerPage.</param>
        /// <param name="MeetingID">Initial value of MeetingID.</param>
        public static MobileGetMeetingListingInput CreateMobileGetMeetingListingInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean IsStaffMember, global::System.Boolean IsMember, global::System.Int32 FromMonth, global::System.Int32 ToMonth, global::System.String OrgID, global::System.String OrgUnitID, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String QualifiedRateStructures, global::System.Int32 StartIndex, global::System.Int32 ItemsPerPage, global::System.Int64 MeetingID)
        {
            // Takes fourteen arguments in the same order as the assignments below. The Boolean and
            // integer parameters are non-nullable, so an object built here never has null in
            // IsStaffMember, IsMember, FromMonth, ToMonth, SubCustomerId, StartIndex, ItemsPerPage
            // or MeetingID. A caller that needs one of those unset must assign null afterwards or
            // build the object with new and set only the wanted properties.
            MobileGetMeetingListingInput mobileGetMeetingListingInput = new MobileGetMeetingListingInput();
            // Set first, so a null key throws from SetValidValue before any filter or paging value
            // is stored.
            mobileGetMeetingListingInput.InternalKey = InternalKey;
            mobileGetMeetingListingInput.NavigationKey = NavigationKey;
            mobileGetMeetingListingInput.IsStaffMember = IsStaffMember;
            mobileGetMeetingListingInput.IsMember = IsMember;
            // No range check runs for FromMonth or ToMonth, and nothing relates them: FromMonth 12
            // with ToMonth 1, or 0 and 13, are stored as given.
            mobileGetMeetingListingInput.FromMonth = FromMonth;
            mobileGetMeetingListingInput.ToMonth = ToMonth;
            // OrgID, OrgUnitID, MasterCustomerId and QualifiedRateStructures are nullable strings,
            // so null arguments pass through here without error.
            mobileGetMeetingListingInput.OrgID = OrgID;
            mobileGetMeetingListingInput.OrgUnitID = OrgUnitID;
            mobileGetMeetingListingInput.MasterCustomerId = MasterCustomerId;
            // SubCustomerId is an int while MasterCustomerId is a string; callers must convert as
            // needed, since no parsing happens here.
            mobileGetMeetingListingInput.SubCustomerId = SubCustomerId;
            mobileGetMeetingListingInput.QualifiedRateStructures = QualifiedRateStructures;
            // StartIndex and ItemsPerPage are stored without bounds checks; zero or negative
            // values are accepted as they are.
            mobileGetMeetingListingInput.StartIndex = StartIndex;
            mobileGetMeetingListingInput.ItemsPerPage = ItemsPerPage;
            // MeetingID is a 64-bit value, unlike the 32-bit paging fields, so a long argument
            // fits without truncation.
            mobileGetMeetingListingInput.MeetingID = MeetingID;
            return mobileGetMeetingListingInput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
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
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Same non-nullable key rule as in the other types: null throws a
                    // ConstraintException and leaves the previous key in place.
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
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Null is a valid NavigationKey, so this call never throws.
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IsStaffMember
        {
            get
            {
                return _IsStaffMember;
            }
            set
            {
                // Lifted bool? comparison: on a new object holding null, assigning false counts as
                // a change, so the factory call always fires the hooks once for this property.
                if (_IsStaffMember != value)
                {
                    OnIsStaffMemberChanging(value);
                    ReportPropertyChanging("IsStaffMember");
                    // Stored as given, null included, through the nullable overload.
                    _IsStaffMember = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsStaffMember");
                    OnIsStaffMemberChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsStaffMember;
        partial void OnIsStaffMemberChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnIsStaffMemberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IsMember
        {
            get
            {
                return _IsMember;
            }
            set
            {
                // IsMember and IsStaffMember are independent flags; both may be true, both false,
                // or either null, with no rule between them enforced here.
                if (_IsMember != value)
                {
                    OnIsMemberChanging(value);
                    ReportPropertyChanging("IsMember");
                    _IsMember = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsMember");
                    OnIsMemberChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsMember;
        partial void OnIsMemberChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnIsMemberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> FromMonth
        {
            get
            {
                return _FromMonth;
            }
            set
            {
                // Example: with _FromMonth null, assigning 3 fires both hooks and both reports;
                // assigning 3 again finds 3 != 3 false and does nothing; assigning null afterwards
                // is again a change.
                if (_FromMonth != value)
                {
                    OnFromMonthChanging(value);
                    ReportPropertyChanging("FromMonth");
                    // The nullable int overload returns the value unchanged, so out-of-range
                    // months are stored as they arrive.
                    _FromMonth = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("FromMonth");
                    OnFromMonthChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _FromMonth;
        partial void OnFromMonthChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnFromMonthChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> ToMonth
        {
            get
            {
                return _ToMonth;
            }
            set
            {
                // Compared the same way as FromMonth; changing one month never touches the other.
                if (_ToMonth != value)
                {
                    OnToMonthChanging(value);
                    ReportPropertyChanging("ToMonth");
                    _ToMonth = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ToMonth");
                    OnToMonthChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _ToMonth;
        partial void OnToMonthChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnToMonthChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrgID
        {
            get
            {
                return _OrgID;
            }
            set
            {
                if (_OrgID != value)
                {
                    OnOrgIDChanging(value);
                    ReportPropertyChanging("OrgID");
                    // Nullable string, so SetValidValue with true never rejects null here.
                    _OrgID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgID");
                    OnOrgIDChanged();
                }
            }
        }
        private global::System.String _OrgID;
        partial void OnOrgIDChanging(global::System.String value);
        partial void OnOrgIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrgUnitID
        {
            get
            {
                return _OrgUnitID;
            }
            set
            {
                if (_OrgUnitID != value)
                {
                    OnOrgUnitIDChanging(value);
                    ReportPropertyChanging("OrgUnitID");
                    // OrgUnitID is set separately from OrgID and may be present while OrgID is
                    // null.
                    _OrgUnitID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgUnitID");
                    OnOrgUnitIDChanged();
                }
            }
        }
        private global::System.String _OrgUnitID;
        partial void OnOrgUnitIDChanging(global::System.String value);
        partial void OnOrgUnitIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    // Nullable string rule as for OrgID; an empty string is stored as is and
                    // counts as different from null.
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Nullable int comparison: null vs 0 is a change, so 0 and unset stay
                // distinguishable after assignment.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String QualifiedRateStructures
        {
            get
            {
                return _QualifiedRateStructures;
            }
            set
            {
                // The plural name QualifiedRateStructures differs from QualifiedRateStructure on
                // MobileGetMeetingSessionListInput, so code copying between the two types must use
                // each name as it stands.
                if (_QualifiedRateStructures != value)
                {
                    OnQualifiedRateStructuresChanging(value);
                    ReportPropertyChanging("QualifiedRateStructures");
                    // Stored as one string; any splitting of its contents is left to the code that
                    // reads it.
                    _QualifiedRateStructures = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QualifiedRateStructures");
                    OnQualifiedRateStructuresChanged();
                }
            }
        }
        private global::System.String _QualifiedRateStructures;
        partial void OnQualifiedRateStructuresChanging(global::System.String value);
        partial void OnQualifiedRateStructuresChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> StartIndex
        {
            get
            {
                return _StartIndex;
            }
            set
            {
                // Paging starts wherever the caller says; no value is treated as a default when
                // null, so a reader must handle an unset StartIndex itself.
                if (_StartIndex != value)
                {
                    OnStartIndexChanging(value);
                    ReportPropertyChanging("StartIndex");
                    _StartIndex = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                    OnStartIndexChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _StartIndex;
        partial void OnStartIndexChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnStartIndexChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> ItemsPerPage
        {
            get
            {
                return _ItemsPerPage;
            }
            set
            {
                // As with StartIndex, ItemsPerPage of 0 is a stored value distinct from null.
                if (_ItemsPerPage != value)
                {
                    OnItemsPerPageChanging(value);
                    ReportPropertyChanging("ItemsPerPage");
                    _ItemsPerPage = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ItemsPerPage");
                    OnItemsPerPageChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _ItemsPerPage;
        partial void OnItemsPerPageChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnItemsPerPageChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> MeetingID
        {
            get
            {
                return _MeetingID;
            }
            set
            {
                // Lifted comparison on long?: a value above Int32.MaxValue, such as 3000000000, is
                // compared and stored without loss.
                if (_MeetingID != value)
                {
                    OnMeetingIDChanging(value);
                    ReportPropertyChanging("MeetingID");
                    // The nullable long overload passes any value through, null included.
                    _MeetingID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingID");
                    OnMeetingIDChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _MeetingID;
        partial void OnMeetingIDChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnMeetingIDChanged();

        #endregion

    }

    #endregion

    #region MobileGetMeetingListingOutput
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetMeetingListingOutput")]
    public partial class MobileGetMeetingListingOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new MobileGetMeetingListingOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="NoDataFound">Initial value of NoDataFound.</param>
        /// <param name="operationResult">Initial value of operationResult.</param>
        public static MobileGetMeetingListingOutput CreateMobileGetMeetingListingOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean NoDataFound, global::System.Boolean operationResult)
        {
            // Mirrors the agenda output type: the fresh object holds nulls, so each assignment
            // runs the full setter sequence, and the two flags start as non-null Booleans.
            MobileGetMeetingListingOutput mobileGetMeetingListingOutput = new MobileGetMeetingListingOutput();
            // A null key stops construction here with a ConstraintException, before the other
            // three properties are set.
            mobileGetMeetingListingOutput.InternalKey = InternalKey;
            mobileGetMeetingListingOutput.NavigationKey = NavigationKey;
            mobileGetMeetingListingOutput.NoDataFound = NoDataFound;
            mobileGetMeetingListingOutput.operationResult = operationResult;
            return mobileGetMeetingListingOutput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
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
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Non-nullable key rule again: false makes SetValidValue refuse null, and the
                    // old key is kept when it does.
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
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Null passes through because the argument is true.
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> NoDataFound
        {
            get
            {
                return _NoDataFound;
            }
            set
            {
                // null vs false counts as a change, so the factory always reports NoDataFound once
                // even when passing false.
                if (_NoDataFound != value)
                {
                    OnNoDataFoundChanging(value);
                    ReportPropertyChanging("NoDataFound");
                    // Stored unchanged through the nullable overload.
                    _NoDataFound = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NoDataFound");
                    OnNoDataFoundChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _NoDataFound;
        partial void OnNoDataFoundChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnNoDataFoundChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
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
                // Same bool? comparison as NoDataFound; equal values, including null after null,
                // fire nothing.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // Any of null, true or false is stored as given.
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.XmlArray("ICalMeetingList")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName = "MobileICalendar", Type = typeof(global::Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendar))]
        [global::System.Xml.Serialization.SoapIgnore]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetMeetingListingOutputICalMeetingListToMobileICalendar", "MobileICalendar")]
        public global::System.Data.Objects.DataClasses.EntityCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendar> ICalMeetingList
        {
            // The calendar collection has no field of its own; every read goes through the
            // relationship manager.
            get
            {
                // The relationship string and the MobileICalendar role must match the navigation
                // attribute above; a mismatch would point at a different or missing relationship
                // end. The manager creates the collection on first request, so reading this
                // property does not yield null.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendar>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingListingOutputICalMeetingListToMobileICalendar", "MobileICalendar");
            }
            // Provided so that serializers assigning the whole collection can populate this end.
            set
            {
                // Null assignments are dropped, leaving the current collection in place; only a
                // non-null collection reaches InitializeRelatedCollection.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileICalendar>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingListingOutputICalMeetingListToMobileICalendar", "MobileICalendar", value);
                }
            }
        }

        #endregion
    }

    #endregion

    #region MobileGetMeetingSessionListInput
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetMeetingSessionListInput")]
    public partial class MobileGetMeetingSessionListInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new MobileGetMeetingSessionListInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="ItemsPerPage">Initial value of ItemsPerPage.</param>
        /// <param name="IsMember">Initial value of IsMember.</param>
        /// <param name="IsStaffMember">Initial value of IsStaffMember.</param>
        /// <param name="StartIndex">Initial value of StartIndex.</param>
        /// <param name="MeetingID">Initial value of MeetingID.</param>
        /// <param name="LastAccessDate">Initial value of LastAccessDate.</param>
        /// <param name="MasterCustomerId">Initial value of MasterCustomerId.</param>
        /// <param name="SubCustomerId">Initial value of SubCustomerId.</param>
        /// <param name="QualifiedRateStructure">Initial value of QualifiedRateStructure.</param>
        /// <param name="SessionDate">Initial value of SessionDate.</param>
        public static MobileGetMeetingSessionListInput CreateMobileGetMeetingSessionListInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 ItemsPerPage, global::System.Boolean IsMember, global::System.Boolean IsStaffMember, global::System.Int32 StartIndex, global::System.Int64 MeetingID, global::System.DateTime LastAccessDate, global::System.String MasterCustomerId, global::System.Int32 SubCustomerId, global::System.String QualifiedRateStructure, global::System.DateTime SessionDate)
        {
            // Takes twelve arguments, and the value-type ones are non-nullable, so the factory
            // always stores concrete values. A default DateTime passed as LastAccessDate or
            // SessionDate is stored as DateTime.MinValue, which is not null and compares as a real
            // date.
            MobileGetMeetingSessionListInput mobileGetMeetingSessionListInput = new MobileGetMeetingSessionListInput();
            // The key goes first, so a null key throws before any paging or date value is stored.
            mobileGetMeetingSessionListInput.InternalKey = InternalKey;
            mobileGetMeetingSessionListInput.NavigationKey = NavigationKey;
            // Argument order differs from MobileGetMeetingListingInput, with ItemsPerPage before
            // IsMember and StartIndex after IsStaffMember; passing positional arguments by analogy
            // with the other factory would swap values of the same type without a compile error.
            mobileGetMeetingSessionListInput.ItemsPerPage = ItemsPerPage;
            mobileGetMeetingSessionListInput.IsMember = IsMember;
            mobileGetMeetingSessionListInput.IsStaffMember = IsStaffMember;
            // StartIndex and ItemsPerPage are stored with no bounds checks, as in the listing
            // input.
            mobileGetMeetingSessionListInput.StartIndex = StartIndex;
            mobileGetMeetingSessionListInput.MeetingID = MeetingID;
            // Stored as a DateTime? with whatever Kind the caller's value carries; no conversion
            // between local and universal time happens here.
            mobileGetMeetingSessionListInput.LastAccessDate = LastAccessDate;
            mobileGetMeetingSessionListInput.MasterCustomerId = MasterCustomerId;
            mobileGetMeetingSessionListInput.SubCustomerId = SubCustomerId;
            // Singular QualifiedRateStructure, unlike the plural property on
            // MobileGetMeetingListingInput.
            mobileGetMeetingSessionListInput.QualifiedRateStructure = QualifiedRateStructure;
            // SessionDate is set independently of LastAccessDate; no ordering between the two
            // dates is enforced.
            mobileGetMeetingSessionListInput.SessionDate = SessionDate;
            return mobileGetMeetingSessionListInput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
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
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Same non-nullable key handling: null throws a ConstraintException and keeps
                    // the old key.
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> ItemsPerPage
        {
            get
            {
                return _ItemsPerPage;
            }
            set
            {
                // Nullable int comparison: null to 0 is a change, 0 to 0 is not.
                if (_ItemsPerPage != value)
                {
                    OnItemsPerPageChanging(value);
                    ReportPropertyChanging("ItemsPerPage");
                    _ItemsPerPage = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ItemsPerPage");
                    OnItemsPerPageChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _ItemsPerPage;
        partial void OnItemsPerPageChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnItemsPerPageChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IsMember
        {
            get
            {
                return _IsMember;
            }
            set
            {
                // Lifted bool? check; the factory call fires this setter once even for false,
                // because the new object holds null.
                if (_IsMember != value)
                {
                    OnIsMemberChanging(value);
                    ReportPropertyChanging("IsMember");
                    _IsMember = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsMember");
                    OnIsMemberChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsMember;
        partial void OnIsMemberChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnIsMemberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IsStaffMember
        {
            get
            {
                return _IsStaffMember;
            }
            set
            {
                // Independent of IsMember; no combination of the two flags is rejected.
                if (_IsStaffMember != value)
                {
                    OnIsStaffMemberChanging(value);
                    ReportPropertyChanging("IsStaffMember");
                    _IsStaffMember = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsStaffMember");
                    OnIsStaffMemberChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsStaffMember;
        partial void OnIsStaffMemberChanging(global::System.Nullable<global::System.Boolean> value);
        partial void OnIsStaffMemberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> StartIndex
        {
            get
            {
                return _StartIndex;
            }
            set
            {
                // No default is substituted for null, so readers must handle an unset StartIndex
                // themselves.
                if (_StartIndex != value)
                {
                    OnStartIndexChanging(value);
                    ReportPropertyChanging("StartIndex");
                    _StartIndex = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                    OnStartIndexChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _StartIndex;
        partial void OnStartIndexChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnStartIndexChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> MeetingID
        {
            get
            {
                return _MeetingID;
            }
            set
            {
                // Compared as long?, so large identifiers are kept whole.
                if (_MeetingID != value)
                {
                    OnMeetingIDChanging(value);
                    ReportPropertyChanging("MeetingID");
                    _MeetingID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingID");
                    OnMeetingIDChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _MeetingID;
        partial void OnMeetingIDChanging(global::System.Nullable<global::System.Int64> value);
        partial void OnMeetingIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> LastAccessDate
        {
            get
            {
                return _LastAccessDate;
            }
            set
            {
                // DateTime equality compares only ticks and ignores Kind, so assigning the same
                // instant value with a different Kind, for example ticks equal but Utc instead of
                // Local, is treated as no change and the stored Kind stays as it was.
                if (_LastAccessDate != value)
                {
                    OnLastAccessDateChanging(value);
                    ReportPropertyChanging("LastAccessDate");
                    // The nullable DateTime overload returns the value unchanged, so
                    // DateTime.MinValue and null are both stored as given.
                    _LastAccessDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LastAccessDate");
                    OnLastAccessDateChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _LastAccessDate;
        partial void OnLastAccessDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnLastAccessDateChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // Nullable string; null and an empty string are different values and each causes a
                // change when replacing the other.
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // Stored as int? while MasterCustomerId is a string; no link between the two is
                // checked here.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerId;
        partial void OnSubCustomerIdChanging(global::System.Nullable<global::System.Int32> value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String QualifiedRateStructure
        {
            get
            {
                return _QualifiedRateStructure;
            }
            set
            {
                // String contents are compared, so an equal value in a new string instance does
                // not trigger the hooks or reports.
                if (_QualifiedRateStructure != value)
                {
                    OnQualifiedRateStructureChanging(value);
                    ReportPropertyChanging("QualifiedRateStructure");
                    _QualifiedRateStructure = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("QualifiedRateStructure");
                    OnQualifiedRateStructureChanged();
                }
            }
        }
        private global::System.String _QualifiedRateStructure;
        partial void OnQualifiedRateStructureChanging(global::System.String value);
        partial void OnQualifiedRateStructureChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.DateTime> SessionDate
        {
            get
            {
                return _SessionDate;
            }
            set
            {
                // Same tick-only DateTime comparison as LastAccessDate: a change of Kind alone
                // does not count.
                if (_SessionDate != value)
                {
                    OnSessionDateChanging(value);
                    ReportPropertyChanging("SessionDate");
                    // Stored through the nullable overload without range checks, so any DateTime
                    // including MinValue is accepted.
                    _SessionDate = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SessionDate");
                    OnSessionDateChanged();
                }
            }
        }
        private global::System.Nullable<global::System.DateTime> _SessionDate;
        partial void OnSessionDateChanging(global::System.Nullable<global::System.DateTime> value);
        partial void OnSessionDateChanged();

        #endregion

    }

    #endregion

    #endregion

}
#pragma warning restore 1591

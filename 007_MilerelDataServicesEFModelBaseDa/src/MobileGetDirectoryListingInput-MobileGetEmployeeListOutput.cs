/*
 * Defines four serializable entity classes that pair an input and an output shape for a directory
 * listing and an employee listing, carrying paging values, search filters and a result flag
 * between the data layer and its callers. Each class offers a static factory that fills every
 * scalar member in one call, and every scalar setter follows the same sequence: skip if unchanged,
 * run the partial Changing hook, report the pending change, store through
 * StructuralObject.SetValidValue, report the finished change, then run the Changed hook.
 * InternalKey is the entity key of each class and the only scalar whose setter rejects null. The
 * two output classes hold no result field; their rows of MobileDirectoryResults live in the
 * relationship manager and are reached through a navigation collection. DataContract with
 * IsReference set keeps shared object references intact when these graphs go through
 * DataContractSerializer.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetDirectoryListingInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class MobileGetDirectoryListingInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetDirectoryListingInput object.
        /// </summary>
        public static MobileGetDirectoryListingInput CreateMobileGetDirectoryListingInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean IsStaffMember, global::System.Boolean IsMember, global::System.Int32 ItemsPerPage, global::System.String MasterCustomerID, global::System.Int32 SubCustomerID, global::System.String OrgID, global::System.String OrgUnitID, global::System.Int32 StartIndex, global::System.String SearchTerm)
        {
            // The numeric and flag parameters are non-nullable, so an object built here always has
            // values in IsStaffMember, IsMember, ItemsPerPage, SubCustomerID and StartIndex, even
            // though those properties accept null. Only the five string arguments can arrive as
            // null. Every assignment runs through the public setters, so the partial hooks and
            // change reports fire for each member as the object is filled.
            MobileGetDirectoryListingInput mobileGetDirectoryListingInput = new MobileGetDirectoryListingInput();
            // The key is assigned first and through its setter. If InternalKey is null,
            // SetValidValue throws before any other member is set, and the half-filled object is
            // never returned to the caller.
            mobileGetDirectoryListingInput.InternalKey = InternalKey;
            mobileGetDirectoryListingInput.NavigationKey = NavigationKey;
            // A new object starts with null in this field. Passing false therefore still counts as
            // a change, because the lifted comparison null != false is true, and both hooks and
            // both reports fire.
            mobileGetDirectoryListingInput.IsStaffMember = IsStaffMember;
            mobileGetDirectoryListingInput.IsMember = IsMember;
            // The int argument converts to int? on assignment. Passing 0 stores 0 rather than
            // null, so a caller reading ItemsPerPage after this factory never sees null unless it
            // is set to null later.
            mobileGetDirectoryListingInput.ItemsPerPage = ItemsPerPage;
            mobileGetDirectoryListingInput.MasterCustomerID = MasterCustomerID;
            mobileGetDirectoryListingInput.SubCustomerID = SubCustomerID;
            mobileGetDirectoryListingInput.OrgID = OrgID;
            mobileGetDirectoryListingInput.OrgUnitID = OrgUnitID;
            mobileGetDirectoryListingInput.StartIndex = StartIndex;
            mobileGetDirectoryListingInput.SearchTerm = SearchTerm;
            return mobileGetDirectoryListingInput;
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
            // The setter for the entity key. String != compares contents, so assigning an equal
            // string held in a different instance does nothing: no hook runs and no change is
            // reported.
            set
            {
                if (_InternalKey != value)
                {
                    // The order is fixed. The Changing hook sees the incoming value while the
                    // field still holds the old one, and ReportPropertyChanging must run before
                    // the field is written so that change tracking can capture the original value.
                    InternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw a ConstraintException for null. That
                    // exception surfaces after InternalKeyChanging and ReportPropertyChanging have
                    // already run, and the field keeps its previous value.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    InternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// The backing field for the key stays null until the factory or the setter assigns it. An
        /// object created with new and never keyed therefore has a null InternalKey.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// These are partial hooks. If no other part of this partial class implements them, the
        /// calls in the setter do nothing. An implementation of the Changing hook runs before the
        /// new value is stored.
        /// </summary>
        partial void InternalKeyChanging(global::System.String value);
        partial void InternalKeyChanged();
    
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
                    NavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true lets NavigationKey hold null. Clearing it from a string to null
                    // passes the inequality test and is reported like any other change.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    NavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void NavigationKeyChanging(global::System.String value);
        partial void NavigationKeyChanged();
    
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
                // The comparison on bool? treats null, false and true as three distinct states.
                // Going from null to false fires both hooks and both reports, while assigning
                // false again while it is already false does nothing.
                if (_IsStaffMember != value)
                {
                    IsStaffMemberChanging(value);
                    ReportPropertyChanging("IsStaffMember");
                    _IsStaffMember = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsStaffMember");
                    IsStaffMemberChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsStaffMember;
        partial void IsStaffMemberChanging(global::System.Nullable<global::System.Boolean> value);
        partial void IsStaffMemberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Boolean> IsMember
        {
            get
            {
                return _IsMember;
            }
            set
            {
                // Identical in shape to IsStaffMember. A null written here is stored as null; the
                // non-nullable factory parameter only guarantees a value at creation time.
                if (_IsMember != value)
                {
                    IsMemberChanging(value);
                    ReportPropertyChanging("IsMember");
                    _IsMember = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsMember");
                    IsMemberChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IsMember;
        partial void IsMemberChanging(global::System.Nullable<global::System.Boolean> value);
        partial void IsMemberChanged();
    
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
                // Example: with _ItemsPerPage at 10, assigning 10 is skipped entirely; assigning
                // 20 runs ItemsPerPageChanging(20) while the field still reads 10, then reports
                // and stores 20.
                if (_ItemsPerPage != value)
                {
                    ItemsPerPageChanging(value);
                    ReportPropertyChanging("ItemsPerPage");
                    _ItemsPerPage = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ItemsPerPage");
                    ItemsPerPageChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _ItemsPerPage;
        partial void ItemsPerPageChanging(global::System.Nullable<global::System.Int32> value);
        partial void ItemsPerPageChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MasterCustomerID
        {
            get
            {
                return _MasterCustomerID;
            }
            set
            {
                // MasterCustomerID is a nullable string, so both null and the empty string are
                // accepted. They are still different values here, so switching between them is
                // reported as a change.
                if (_MasterCustomerID != value)
                {
                    MasterCustomerIDChanging(value);
                    ReportPropertyChanging("MasterCustomerID");
                    _MasterCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                    MasterCustomerIDChanged();
                }
            }
        }
        private global::System.String _MasterCustomerID;
        partial void MasterCustomerIDChanging(global::System.String value);
        partial void MasterCustomerIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // Example: a fresh instance holds null, and assigning 0 counts as a change because
                // null != 0 under lifted comparison. After that, assigning 0 again is skipped.
                if (_SubCustomerID != value)
                {
                    SubCustomerIDChanging(value);
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                    SubCustomerIDChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerID;
        partial void SubCustomerIDChanging(global::System.Nullable<global::System.Int32> value);
        partial void SubCustomerIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String OrgID
        {
            get
            {
                return _OrgID;
            }
            set
            {
                // OrgID and OrgUnitID are independent fields with separate hooks and reports.
                // Setting one never touches the other, so callers must keep them consistent
                // themselves.
                if (_OrgID != value)
                {
                    OrgIDChanging(value);
                    ReportPropertyChanging("OrgID");
                    _OrgID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgID");
                    OrgIDChanged();
                }
            }
        }
        private global::System.String _OrgID;
        partial void OrgIDChanging(global::System.String value);
        partial void OrgIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OrgUnitIDChanging(value);
                    ReportPropertyChanging("OrgUnitID");
                    _OrgUnitID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrgUnitID");
                    OrgUnitIDChanged();
                }
            }
        }
        private global::System.String _OrgUnitID;
        partial void OrgUnitIDChanging(global::System.String value);
        partial void OrgUnitIDChanged();
    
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
                // StartIndex accepts any int, including negative values, or null. SetValidValue is
                // given no range, so nothing here limits the value to one that is meaningful for
                // paging.
                if (_StartIndex != value)
                {
                    StartIndexChanging(value);
                    ReportPropertyChanging("StartIndex");
                    _StartIndex = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                    StartIndexChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _StartIndex;
        partial void StartIndexChanging(global::System.Nullable<global::System.Int32> value);
        partial void StartIndexChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SearchTerm
        {
            get
            {
                return _SearchTerm;
            }
            set
            {
                // Null and the empty string compare unequal here, so moving between them runs both
                // hooks. Passing true to SetValidValue lets either be stored.
                if (_SearchTerm != value)
                {
                    SearchTermChanging(value);
                    ReportPropertyChanging("SearchTerm");
                    _SearchTerm = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SearchTerm");
                    SearchTermChanged();
                }
            }
        }
        private global::System.String _SearchTerm;
        partial void SearchTermChanging(global::System.String value);
        partial void SearchTermChanged();

        #endregion

    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetDirectoryListingOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class MobileGetDirectoryListingOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetDirectoryListingOutput object.
        /// </summary>
        public static MobileGetDirectoryListingOutput CreateMobileGetDirectoryListingOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 PageSize, global::System.Int32 TotalResults, global::System.Int32 StartIndex, global::System.Boolean operationResult)
        {
            // This factory follows the same pattern as the input factory. PageSize, TotalResults,
            // StartIndex and operationResult come in as non-nullable values, so an object built
            // here never holds null in them. DirectoryResultsList is not touched; its rows are
            // added through the collection returned by the navigation property.
            MobileGetDirectoryListingOutput mobileGetDirectoryListingOutput = new MobileGetDirectoryListingOutput();
            // The key is set first; a null InternalKey throws from SetValidValue before any paging
            // value is stored.
            mobileGetDirectoryListingOutput.InternalKey = InternalKey;
            mobileGetDirectoryListingOutput.NavigationKey = NavigationKey;
            mobileGetDirectoryListingOutput.PageSize = PageSize;
            // Nothing relates TotalResults to PageSize or StartIndex. Each is stored as passed;
            // for example, a TotalResults of 5 with a StartIndex of 40 is accepted without
            // complaint.
            mobileGetDirectoryListingOutput.TotalResults = TotalResults;
            mobileGetDirectoryListingOutput.StartIndex = StartIndex;
            // operationResult is the only member with a lowercase name. The string given to
            // ReportPropertyChanging in its setter uses that exact casing, and it must stay that
            // way for the report to name a real property.
            mobileGetDirectoryListingOutput.operationResult = operationResult;
            return mobileGetDirectoryListingOutput;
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
                    InternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // As with the input key, passing false rejects null. The exception comes after
                    // InternalKeyChanging and ReportPropertyChanging have already run.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    InternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void InternalKeyChanging(global::System.String value);
        partial void InternalKeyChanged();
    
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
                    NavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    NavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void NavigationKeyChanging(global::System.String value);
        partial void NavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> PageSize
        {
            get
            {
                return _PageSize;
            }
            set
            {
                // Example: with _PageSize at 25, assigning 25 returns at once; assigning null is a
                // change, because 25 != null is true, and is stored as null.
                if (_PageSize != value)
                {
                    PageSizeChanging(value);
                    ReportPropertyChanging("PageSize");
                    _PageSize = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageSize");
                    PageSizeChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _PageSize;
        partial void PageSizeChanging(global::System.Nullable<global::System.Int32> value);
        partial void PageSizeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> TotalResults
        {
            get
            {
                return _TotalResults;
            }
            set
            {
                // TotalResults has its own change check, hooks and reports. Updating it does not
                // update PageSize or StartIndex, even when the values come from the same query.
                if (_TotalResults != value)
                {
                    TotalResultsChanging(value);
                    ReportPropertyChanging("TotalResults");
                    _TotalResults = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalResults");
                    TotalResultsChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _TotalResults;
        partial void TotalResultsChanging(global::System.Nullable<global::System.Int32> value);
        partial void TotalResultsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> StartIndex
        {
            get
            {
                return _StartIndex;
            }
            set
            {
                if (_StartIndex != value)
                {
                    StartIndexChanging(value);
                    ReportPropertyChanging("StartIndex");
                    _StartIndex = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                    StartIndexChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _StartIndex;
        partial void StartIndexChanging(global::System.Nullable<global::System.Int32> value);
        partial void StartIndexChanged();
    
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
                // As a bool?, operationResult has three states, and null is distinct from false. A
                // caller testing only for false will not catch an unset result on an object that
                // was created with new instead of the factory.
                if (_operationResult != value)
                {
                    operationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    operationResultChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void operationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void operationResultChanged();

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.SoapIgnore]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName = "MobileDirectoryResults", Type = typeof(MobileDirectoryResults))]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetDirectoryListingOutputDirectoryResultsListToMobileDirectoryResults", "MobileDirectoryResults")]
        [global::System.Xml.Serialization.XmlArray("DirectoryResultsList")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<MobileDirectoryResults> DirectoryResultsList
        {
            // The list is not stored in a field. Each read asks the relationship manager for the
            // collection tied to the relationship named in the attribute above, qualified by the
            // model namespace, with MobileDirectoryResults as the target role. XmlArray and
            // XmlArrayItem name the wrapper element DirectoryResultsList and each item
            // MobileDirectoryResults for XmlSerializer, and SoapIgnore leaves the property out of
            // SOAP-encoded output.
            get
            {
                // The relationship and role strings here must match those in the
                // EdmRelationshipNavigationPropertyAttribute and in the setter exactly; otherwise
                // the getter and setter would address different relationships.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileDirectoryResults>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetDirectoryListingOutputDirectoryResultsListToMobileDirectoryResults", "MobileDirectoryResults");
            }
            set
            {
                // A null assignment is ignored, so setting this property to null does not clear
                // the list. Remove items from the returned collection instead. A non-null
                // collection is passed to InitializeRelatedCollection under the same relationship
                // and role as the getter.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileDirectoryResults>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetDirectoryListingOutputDirectoryResultsListToMobileDirectoryResults", "MobileDirectoryResults", value);
                }
            }
        }

        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetEmployeeListInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class MobileGetEmployeeListInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetEmployeeListInput object.
        /// </summary>
        public static MobileGetEmployeeListInput CreateMobileGetEmployeeListInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 ItemsPerPage, global::System.String MasterCustomerID, global::System.Int32 SubCustomerID, global::System.Int32 StartIndex, global::System.String SearchTerm)
        {
            // Compared with the directory input, this factory takes no IsStaffMember, IsMember,
            // OrgID or OrgUnitID. Its three int parameters are non-nullable, so a new object
            // always has values in ItemsPerPage, SubCustomerID and StartIndex.
            MobileGetEmployeeListInput mobileGetEmployeeListInput = new MobileGetEmployeeListInput();
            // The key is assigned before the other members, so a null InternalKey throws from
            // SetValidValue before anything else is stored.
            mobileGetEmployeeListInput.InternalKey = InternalKey;
            mobileGetEmployeeListInput.NavigationKey = NavigationKey;
            mobileGetEmployeeListInput.ItemsPerPage = ItemsPerPage;
            mobileGetEmployeeListInput.MasterCustomerID = MasterCustomerID;
            mobileGetEmployeeListInput.SubCustomerID = SubCustomerID;
            mobileGetEmployeeListInput.StartIndex = StartIndex;
            mobileGetEmployeeListInput.SearchTerm = SearchTerm;
            return mobileGetEmployeeListInput;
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
                // String inequality skips reassignment of an equal key, so re-setting the same
                // InternalKey neither runs the hooks nor reports a change.
                if (_InternalKey != value)
                {
                    InternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Passing false rejects null with a ConstraintException. InternalKeyChanging
                    // and ReportPropertyChanging have run by then, and the field keeps its old
                    // value.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    InternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void InternalKeyChanging(global::System.String value);
        partial void InternalKeyChanged();
    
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
                // NavigationKey allows null. Clearing it is a real change and is reported, while
                // setting null when it is already null is skipped.
                if (_NavigationKey != value)
                {
                    NavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    NavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void NavigationKeyChanging(global::System.String value);
        partial void NavigationKeyChanged();
    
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
                // Example: a fresh instance holds null; assigning 50 runs
                // ItemsPerPageChanging(50), reports, stores 50 and runs ItemsPerPageChanged.
                // Assigning 50 again then does nothing.
                if (_ItemsPerPage != value)
                {
                    ItemsPerPageChanging(value);
                    ReportPropertyChanging("ItemsPerPage");
                    _ItemsPerPage = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ItemsPerPage");
                    ItemsPerPageChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _ItemsPerPage;
        partial void ItemsPerPageChanging(global::System.Nullable<global::System.Int32> value);
        partial void ItemsPerPageChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MasterCustomerID
        {
            get
            {
                return _MasterCustomerID;
            }
            set
            {
                // Null and the empty string are different values here. Both are accepted, but
                // switching between them is reported as a change.
                if (_MasterCustomerID != value)
                {
                    MasterCustomerIDChanging(value);
                    ReportPropertyChanging("MasterCustomerID");
                    _MasterCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                    MasterCustomerIDChanged();
                }
            }
        }
        private global::System.String _MasterCustomerID;
        partial void MasterCustomerIDChanging(global::System.String value);
        partial void MasterCustomerIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // Lifted comparison on int?: null and 0 differ, so the first assignment of 0 to a
                // new instance still fires both hooks and both reports.
                if (_SubCustomerID != value)
                {
                    SubCustomerIDChanging(value);
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                    SubCustomerIDChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerID;
        partial void SubCustomerIDChanging(global::System.Nullable<global::System.Int32> value);
        partial void SubCustomerIDChanged();
    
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
                // No range is applied. Negative or null start positions are stored as given, and
                // any bounds check is left to the code that reads this input.
                if (_StartIndex != value)
                {
                    StartIndexChanging(value);
                    ReportPropertyChanging("StartIndex");
                    _StartIndex = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                    StartIndexChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _StartIndex;
        partial void StartIndexChanging(global::System.Nullable<global::System.Int32> value);
        partial void StartIndexChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SearchTerm
        {
            get
            {
                return _SearchTerm;
            }
            set
            {
                // The search text is stored exactly as passed, with no trimming or case change.
                // "a" and "a " therefore compare unequal and count as a change.
                if (_SearchTerm != value)
                {
                    SearchTermChanging(value);
                    ReportPropertyChanging("SearchTerm");
                    _SearchTerm = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SearchTerm");
                    SearchTermChanged();
                }
            }
        }
        private global::System.String _SearchTerm;
        partial void SearchTermChanging(global::System.String value);
        partial void SearchTermChanged();

        #endregion

    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetEmployeeListOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class MobileGetEmployeeListOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetEmployeeListOutput object.
        /// </summary>
        public static MobileGetEmployeeListOutput CreateMobileGetEmployeeListOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 PageSize, global::System.Int32 TotalResults, global::System.Int32 StartIndex, global::System.Boolean operationResult)
        {
            // This factory builds the employee output like the directory output. The four
            // value-type parameters are non-nullable, so those members are never null on a new
            // object, and EmployeeResultsList is filled afterwards through its collection.
            MobileGetEmployeeListOutput mobileGetEmployeeListOutput = new MobileGetEmployeeListOutput();
            // The key goes first, so a null InternalKey throws from SetValidValue before PageSize
            // or any other member is stored.
            mobileGetEmployeeListOutput.InternalKey = InternalKey;
            mobileGetEmployeeListOutput.NavigationKey = NavigationKey;
            mobileGetEmployeeListOutput.PageSize = PageSize;
            mobileGetEmployeeListOutput.TotalResults = TotalResults;
            mobileGetEmployeeListOutput.StartIndex = StartIndex;
            mobileGetEmployeeListOutput.operationResult = operationResult;
            return mobileGetEmployeeListOutput;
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
                    InternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue reject null. This is the only setter in
                    // the class with that restriction, which matches InternalKey being marked as
                    // the entity key with IsNullable false.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    InternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void InternalKeyChanging(global::System.String value);
        partial void InternalKeyChanged();
    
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
                    NavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    NavigationKeyChanged();
                }
            }
        }
        private global::System.String _NavigationKey;
        partial void NavigationKeyChanging(global::System.String value);
        partial void NavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> PageSize
        {
            get
            {
                return _PageSize;
            }
            set
            {
                // Example: with _PageSize at null, assigning 10 reports a change and stores 10; a
                // later assignment of 10 is skipped without calling PageSizeChanging.
                if (_PageSize != value)
                {
                    PageSizeChanging(value);
                    ReportPropertyChanging("PageSize");
                    _PageSize = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageSize");
                    PageSizeChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _PageSize;
        partial void PageSizeChanging(global::System.Nullable<global::System.Int32> value);
        partial void PageSizeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> TotalResults
        {
            get
            {
                return _TotalResults;
            }
            set
            {
                // TotalResults is not derived from the result list. Its value is only what the
                // factory or a caller assigns, even if EmployeeResultsList later holds a different
                // number of rows.
                if (_TotalResults != value)
                {
                    TotalResultsChanging(value);
                    ReportPropertyChanging("TotalResults");
                    _TotalResults = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalResults");
                    TotalResultsChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _TotalResults;
        partial void TotalResultsChanging(global::System.Nullable<global::System.Int32> value);
        partial void TotalResultsChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.Nullable<global::System.Int32> StartIndex
        {
            get
            {
                return _StartIndex;
            }
            set
            {
                // StartIndex here is a separate field from the input's StartIndex. Nothing copies
                // one to the other, so echoing the request value back is up to the caller.
                if (_StartIndex != value)
                {
                    StartIndexChanging(value);
                    ReportPropertyChanging("StartIndex");
                    _StartIndex = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                    StartIndexChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _StartIndex;
        partial void StartIndexChanging(global::System.Nullable<global::System.Int32> value);
        partial void StartIndexChanged();
    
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
                // Three states again: null, true and false. Moving from true to null is a change
                // and is stored as null, because SetValidValue accepts a nullable bool.
                if (_operationResult != value)
                {
                    operationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    _operationResult = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    operationResultChanged();
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _operationResult;
        partial void operationResultChanging(global::System.Nullable<global::System.Boolean> value);
        partial void operationResultChanged();

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.SoapIgnore]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName = "MobileDirectoryResults", Type = typeof(MobileDirectoryResults))]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetEmployeeListOutputEmployeeResultsListToMobileDirectoryResults", "MobileDirectoryResults")]
        [global::System.Xml.Serialization.XmlArray("EmployeeResultsList")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<MobileDirectoryResults> EmployeeResultsList
        {
            // The collection comes from the relationship manager on every read rather than from a
            // field. Its element type is MobileDirectoryResults, the same type the directory
            // output uses, but it is bound to a different relationship name, so the two lists are
            // tracked separately. XmlArray names the wrapper element EmployeeResultsList.
            get
            {
                // The relationship string is the namespace-qualified name from the
                // EdmRelationshipNavigationPropertyAttribute, and the role is
                // MobileDirectoryResults. The setter repeats both and must stay in step with them.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileDirectoryResults>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetEmployeeListOutputEmployeeResultsListToMobileDirectoryResults", "MobileDirectoryResults");
            }
            set
            {
                // Assigning null is ignored, so the list cannot be cleared by setting null; clear
                // it through the returned collection. A non-null collection is given to
                // InitializeRelatedCollection for the same relationship and role the getter reads.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileDirectoryResults>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetEmployeeListOutputEmployeeResultsListToMobileDirectoryResults", "MobileDirectoryResults", value);
                }
            }
        }

        #endregion
    }

    #endregion
}

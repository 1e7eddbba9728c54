#pragma warning disable 1591

using System;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMemberDirectoryDetailSection")]
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class GetMemberDirectoryDetailSection : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetMemberDirectoryDetailSection object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="SectionName">Initial value of SectionName.</param>
        /// <param name="TableIndex">Initial value of TableIndex.</param>
        /// <param name="RelationshipTypeCode">Initial value of RelationshipTypeCode.</param>
        public static GetMemberDirectoryDetailSection CreateGetMemberDirectoryDetailSection(global::System.String InternalKey, global::System.String NavigationKey, global::System.String SectionName, global::System.Int32 TableIndex, global::System.String RelationshipTypeCode)
        {
            // The factory assigns through the public setters rather than the fields, so each value
            // gets the same equality check, change reports and nullability validation as a later
            // assignment. TableIndex arrives as a plain Int32 and is widened to Int32?, so this
            // factory never leaves TableIndex null; only the string arguments can be null.
            // Example: CreateGetMemberDirectoryDetailSection("k1", null, "Main", 0, null) yields
            // TableIndex == 0, SectionName "Main", and NavigationKey and RelationshipTypeCode
            // still null.
            GetMemberDirectoryDetailSection getMemberDirectoryDetailSection = new GetMemberDirectoryDetailSection();
            // On a fresh object _InternalKey is null. A null key argument therefore makes the
            // setter's inequality test false, so the assignment and the non-null check inside it
            // are both skipped and the key stays null without an exception.
            getMemberDirectoryDetailSection.InternalKey = InternalKey;
            getMemberDirectoryDetailSection.NavigationKey = NavigationKey;
            getMemberDirectoryDetailSection.SectionName = SectionName;
            getMemberDirectoryDetailSection.TableIndex = TableIndex;
            getMemberDirectoryDetailSection.RelationshipTypeCode = RelationshipTypeCode;
            // The entity is returned unattached. No relationships are set, so Sections is null and
            // Rows is empty until a caller relates them.
            return getMemberDirectoryDetailSection;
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
            // Order matters here. The Changing hook and ReportPropertyChanging run while the old
            // value is still in the field, so observers can still read it. ReportPropertyChanged
            // and the Changed hook run only after the new value is stored.
            set
            {
                // String inequality compares contents, not references. Assigning an equal string,
                // or null over null, raises no change reports and leaves the tracked state as it
                // was.
                if (_InternalKey != value)
                {
                    // This is a partial method. If no other part of this partial class gives it a
                    // body, the call and the evaluation of its argument are dropped and nothing
                    // happens.
                    OnInternalKeyChanging(value);
                    // The string must match the property name exactly, because the inherited
                    // change tracking identifies the member by this name.
                    ReportPropertyChanging("InternalKey");
                    // Passing false tells SetValidValue that null is not allowed; a null value
                    // throws a ConstraintException before anything is stored. This matches the
                    // attribute's IsNullable=false on the entity key, and InternalKey is the only
                    // string in this class validated as required.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // This hook runs last, after both change reports, so any code it contains sees
                    // the stored value and a fully reported change.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// This is the backing field for the entity key. The getter returns it without validation,
        /// so it reads as null until a non-null key has been stored.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// These hooks are for other parts of the partial class. OnInternalKeyChanging receives the
        /// incoming value before it replaces the field.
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
                // The same equality guard as InternalKey applies, so repeated assignment of the
                // current value is a no-op.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // Passing true allows null. SetValidValue then returns the string as given,
                    // and null is stored without complaint.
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
        public global::System.String SectionName
        {
            get
            {
                return _SectionName;
            }
            set
            {
                // An equal SectionName produces no change notification, so callers can reassign
                // freely without marking the entity modified.
                if (_SectionName != value)
                {
                    OnSectionNameChanging(value);
                    ReportPropertyChanging("SectionName");
                    // Null is a legal SectionName. The nullable flag here matches IsNullable=true
                    // in the attribute above the property.
                    _SectionName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SectionName");
                    OnSectionNameChanged();
                }
            }
        }
        private global::System.String _SectionName;
        partial void OnSectionNameChanging(global::System.String value);
        partial void OnSectionNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> TableIndex
        {
            get
            {
                return _TableIndex;
            }
            set
            {
                // Inequality on Int32? is lifted. Null vs 5 differs, null vs null and 5 vs 5 do
                // not, so only an actual change in value or presence is reported.
                if (_TableIndex != value)
                {
                    OnTableIndexChanging(value);
                    ReportPropertyChanging("TableIndex");
                    // The Nullable<Int32> overload of SetValidValue has no null flag and accepts
                    // null, so any Int32 value or null is stored.
                    _TableIndex = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TableIndex");
                    OnTableIndexChanged();
                }
            }
        }
        /// <summary>
        /// After the factory this field always holds a value. It can only become null through a
        /// later direct assignment or on an instance built with the constructor alone.
        /// </summary>
        private Nullable<global::System.Int32> _TableIndex;
        partial void OnTableIndexChanging(Nullable<global::System.Int32> value);
        partial void OnTableIndexChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String RelationshipTypeCode
        {
            get
            {
                return _RelationshipTypeCode;
            }
            set
            {
                // The guard, hooks and reports follow the same order as the other string
                // properties of this class.
                if (_RelationshipTypeCode != value)
                {
                    OnRelationshipTypeCodeChanging(value);
                    ReportPropertyChanging("RelationshipTypeCode");
                    // Null is allowed, so clearing RelationshipTypeCode with null is valid and
                    // reported as a change.
                    _RelationshipTypeCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("RelationshipTypeCode");
                    OnRelationshipTypeCodeChanged();
                }
            }
        }
        private global::System.String _RelationshipTypeCode;
        partial void OnRelationshipTypeCodeChanging(global::System.String value);
        partial void OnRelationshipTypeCodeChanged();
    
        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMemberDirectoryDetailOutputSectionsToGetMemberDirectoryDetailSection", "GetMemberDirectoryDetailOutput")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public GetMemberDirectoryDetailOutput Sections
        {
            // Sections is this section's single parent on the reference end of the association
            // whose other end is a GetMemberDirectoryDetailOutput. XmlIgnore keeps XmlSerializer
            // from walking back up to the parent. DataContract serialization still includes the
            // parent, and IsReference=true on the class lets a shared parent be written once
            // instead of recursing.
            get
            {
                // The full association name is the model namespace, a dot, then the association
                // name, followed by the role of the far end. Value is null when no parent is
                // currently related.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryDetailOutputSectionsToGetMemberDirectoryDetailSection", "GetMemberDirectoryDetailOutput").Value;
            }
            // Assigning Value moves this section under another parent, or detaches it when given
            // null. The relationship manager keeps the other end of the association in step.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryDetailOutputSectionsToGetMemberDirectoryDetailSection", "GetMemberDirectoryDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<GetMemberDirectoryDetailOutput> SectionsReference
        {
            // This returns the EntityReference object itself rather than the parent. Callers use
            // it for reference-level operations such as checking IsLoaded or calling Load.
            // Browsable(false) hides it from designers and property grids.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectoryDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryDetailOutputSectionsToGetMemberDirectoryDetailSection", "GetMemberDirectoryDetailOutput");
            }
            set
            {
                // Only a non-null reference is taken. Assigning null is ignored and leaves the
                // current reference in place, which is different from setting Sections to null.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMemberDirectoryDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryDetailOutputSectionsToGetMemberDirectoryDetailSection", "GetMemberDirectoryDetailOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="GetMemberDirectoryDetailRow", Type=typeof(GetMemberDirectoryDetailRow))]
        [global::System.Xml.Serialization.XmlArrayAttribute("Rows")]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMemberDirectoryDetailSectionRowsToGetMemberDirectoryDetailRow", "GetMemberDirectoryDetailRow")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<GetMemberDirectoryDetailRow> Rows
        {
            // XmlArray and XmlArrayItem make XmlSerializer write this collection as a Rows element
            // containing GetMemberDirectoryDetailRow elements. SoapIgnore leaves it out of
            // SOAP-encoded XML.
            get
            {
                // The getter returns the live EntityCollection for this association, so Add and
                // Remove on it change which rows belong to this section, and each row's reference
                // end is updated to match.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMemberDirectoryDetailRow>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryDetailSectionRowsToGetMemberDirectoryDetailRow", "GetMemberDirectoryDetailRow");
            }
            set
            {
                // A null collection is ignored. A non-null one is handed to
                // InitializeRelatedCollection to become this entity's end of the association
                // instead of the one the manager would create.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMemberDirectoryDetailRow>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectoryDetailSectionRowsToGetMemberDirectoryDetailRow", "GetMemberDirectoryDetailRow", value);
                }
            }
        }
        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMemberDirectorySearchInput")]
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class GetMemberDirectorySearchInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetMemberDirectorySearchInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="DirectoryId">Initial value of DirectoryId.</param>
        /// <param name="StartIndex">Initial value of StartIndex.</param>
        /// <param name="PageSize">Initial value of PageSize.</param>
        /// <param name="SpecificAddress">Initial value of SpecificAddress.</param>
        public static GetMemberDirectorySearchInput CreateGetMemberDirectorySearchInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 DirectoryId, global::System.Int32 StartIndex, global::System.Int32 PageSize, global::System.String SpecificAddress)
        {
            // The factory takes DirectoryId, StartIndex and PageSize as plain Int32 and widens
            // them to Int32?, so all three are set after it runs. Example:
            // CreateGetMemberDirectorySearchInput("k", null, 7, 0, 25, null) yields DirectoryId 7,
            // StartIndex 0, PageSize 25, with NavigationKey and SpecificAddress null. The factory
            // does not check any range, so zero or negative numbers are stored as given.
            GetMemberDirectorySearchInput getMemberDirectorySearchInput = new GetMemberDirectorySearchInput();
            // The key is assigned first, the same way as in the other factories. A null key on a
            // new object is skipped by the inequality guard rather than rejected.
            getMemberDirectorySearchInput.InternalKey = InternalKey;
            getMemberDirectorySearchInput.NavigationKey = NavigationKey;
            getMemberDirectorySearchInput.DirectoryId = DirectoryId;
            getMemberDirectorySearchInput.StartIndex = StartIndex;
            getMemberDirectorySearchInput.PageSize = PageSize;
            // SpecificAddress is nullable, so a null argument leaves it null, since null over null
            // is not a change.
            getMemberDirectorySearchInput.SpecificAddress = SpecificAddress;
            // Params starts empty. Search parameters are added afterwards through the Params
            // collection.
            return getMemberDirectorySearchInput;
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
                // The change guard uses string equality, so an equal key raises no change reports.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // This key is validated as required by passing false, so a non-null key cannot
                    // later be replaced with null without a ConstraintException.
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
                    // Null is accepted here, unlike the key two properties up.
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> DirectoryId
        {
            get
            {
                return _DirectoryId;
            }
            set
            {
                // Lifted comparison on Int32?. Going from 7 to null, or from null to 7, counts as
                // a change and is reported.
                if (_DirectoryId != value)
                {
                    OnDirectoryIdChanging(value);
                    ReportPropertyChanging("DirectoryId");
                    // Null is a valid DirectoryId after construction. Only the factory guarantees
                    // a value.
                    _DirectoryId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DirectoryId");
                    OnDirectoryIdChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _DirectoryId;
        partial void OnDirectoryIdChanging(Nullable<global::System.Int32> value);
        partial void OnDirectoryIdChanged();
    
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
                // StartIndex follows the same guarded pattern. No bound is enforced here, so the
                // allowed range is left to the code that consumes this input.
                if (_StartIndex != value)
                {
                    OnStartIndexChanging(value);
                    ReportPropertyChanging("StartIndex");
                    // Any Int32 value or null is stored as is.
                    _StartIndex = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                    OnStartIndexChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _StartIndex;
        partial void OnStartIndexChanging(Nullable<global::System.Int32> value);
        partial void OnStartIndexChanged();
    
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
                // PageSize has no lower bound in this setter. A value of 0 or a negative value is
                // stored and reported like any other.
                if (_PageSize != value)
                {
                    OnPageSizeChanging(value);
                    ReportPropertyChanging("PageSize");
                    // The nullable overload performs no validation, so null clears the page size.
                    _PageSize = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("PageSize");
                    OnPageSizeChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _PageSize;
        partial void OnPageSizeChanging(Nullable<global::System.Int32> value);
        partial void OnPageSizeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SpecificAddress
        {
            get
            {
                return _SpecificAddress;
            }
            set
            {
                // Assigning the same address string twice raises the change reports only the first
                // time.
                if (_SpecificAddress != value)
                {
                    OnSpecificAddressChanging(value);
                    ReportPropertyChanging("SpecificAddress");
                    // Null is allowed and stored unchanged.
                    _SpecificAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SpecificAddress");
                    OnSpecificAddressChanged();
                }
            }
        }
        private global::System.String _SpecificAddress;
        partial void OnSpecificAddressChanging(global::System.String value);
        partial void OnSpecificAddressChanged();
    
        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="GetMemberDirectorySearchParam", Type=typeof(GetMemberDirectorySearchParam))]
        [global::System.Xml.Serialization.XmlArrayAttribute("Params")]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMemberDirectorySearchInputParamsToGetMemberDirectorySearchParam", "GetMemberDirectorySearchParam")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<GetMemberDirectorySearchParam> Params
        {
            // Params is the collection end of the association whose reference end is
            // GetMemberDirectorySearchParam.Params. Adding a parameter here sets that parameter's
            // Params reference to this input, and removing it clears that reference. In XML it is
            // written as a Params element containing GetMemberDirectorySearchParam elements.
            get
            {
                // The association and role strings must match, character for character, the ones
                // used by GetMemberDirectorySearchParam.Params, or the two sides would not
                // describe the same relationship.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMemberDirectorySearchParam>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchInputParamsToGetMemberDirectorySearchParam", "GetMemberDirectorySearchParam");
            }
            set
            {
                // Assigning null is ignored and keeps the existing collection. A non-null
                // collection is plugged in through InitializeRelatedCollection.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMemberDirectorySearchParam>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchInputParamsToGetMemberDirectorySearchParam", "GetMemberDirectorySearchParam", value);
                }
            }
        }
        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMemberDirectorySearchOutput")]
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class GetMemberDirectorySearchOutput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetMemberDirectorySearchOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="StartIndex">Initial value of StartIndex.</param>
        /// <param name="TotalCount">Initial value of TotalCount.</param>
        /// <param name="ErrorMessage">Initial value of ErrorMessage.</param>
        /// <param name="ErrorCode">Initial value of ErrorCode.</param>
        /// <param name="operationResult">Initial value of operationResult.</param>
        public static GetMemberDirectorySearchOutput CreateGetMemberDirectorySearchOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 StartIndex, global::System.Int32 TotalCount, global::System.String ErrorMessage, global::System.String ErrorCode, global::System.Boolean operationResult)
        {
            // The factory takes StartIndex and TotalCount as Int32 and operationResult as Boolean,
            // all widened to nullable types, so each of them has a value after it runs. Example:
            // CreateGetMemberDirectorySearchOutput("k", null, 0, 42, null, null, true) yields
            // StartIndex 0, TotalCount 42, operationResult true, and both error strings null.
            GetMemberDirectorySearchOutput getMemberDirectorySearchOutput = new GetMemberDirectorySearchOutput();
            getMemberDirectorySearchOutput.InternalKey = InternalKey;
            getMemberDirectorySearchOutput.NavigationKey = NavigationKey;
            getMemberDirectorySearchOutput.StartIndex = StartIndex;
            getMemberDirectorySearchOutput.TotalCount = TotalCount;
            // ErrorMessage and ErrorCode are both nullable strings. Null arguments leave them null
            // on a new object.
            getMemberDirectorySearchOutput.ErrorMessage = ErrorMessage;
            getMemberDirectorySearchOutput.ErrorCode = ErrorCode;
            // The nullable Boolean is set last, so a caller that supplies false gets an explicit
            // false rather than the unset null.
            getMemberDirectorySearchOutput.operationResult = operationResult;
            return getMemberDirectorySearchOutput;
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
                    // The hooks and reports run in the same order as the other entity keys:
                    // Changing hook, ReportPropertyChanging, store, ReportPropertyChanged, Changed
                    // hook.
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Null is rejected here with a ConstraintException once the key differs from
                    // the stored value.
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
                // The output's StartIndex is independent of the input's StartIndex. Nothing in
                // these classes copies one into the other.
                if (_StartIndex != value)
                {
                    OnStartIndexChanging(value);
                    ReportPropertyChanging("StartIndex");
                    _StartIndex = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                    OnStartIndexChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _StartIndex;
        partial void OnStartIndexChanging(Nullable<global::System.Int32> value);
        partial void OnStartIndexChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> TotalCount
        {
            get
            {
                return _TotalCount;
            }
            set
            {
                // TotalCount is guarded like the other Int32? properties, so only a change from or
                // to null, or to a different number, is reported.
                if (_TotalCount != value)
                {
                    OnTotalCountChanging(value);
                    ReportPropertyChanging("TotalCount");
                    // No check ties TotalCount to the number of entries in Rows. The two are
                    // stored separately.
                    _TotalCount = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("TotalCount");
                    OnTotalCountChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _TotalCount;
        partial void OnTotalCountChanging(Nullable<global::System.Int32> value);
        partial void OnTotalCountChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ErrorMessage
        {
            get
            {
                return _ErrorMessage;
            }
            set
            {
                // Assigning the same message again raises no change reports.
                if (_ErrorMessage != value)
                {
                    OnErrorMessageChanging(value);
                    ReportPropertyChanging("ErrorMessage");
                    // Null is allowed, so clearing the message is a normal reported change.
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ErrorCode
        {
            get
            {
                return _ErrorCode;
            }
            set
            {
                // ErrorCode is compared and stored independently of ErrorMessage. Setting one
                // never touches the other.
                if (_ErrorCode != value)
                {
                    OnErrorCodeChanging(value);
                    ReportPropertyChanging("ErrorCode");
                    // Null is allowed and stored unchanged.
                    _ErrorCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ErrorCode");
                    OnErrorCodeChanged();
                }
            }
        }
        private global::System.String _ErrorCode;
        partial void OnErrorCodeChanging(global::System.String value);
        partial void OnErrorCodeChanged();
    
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
                // operationResult has three states: true, false and null. Null appears only on an
                // instance built without the factory or after null is assigned explicitly.
                if (_operationResult != value)
                {
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // The Nullable<Boolean> overload of SetValidValue accepts null and stores the
                    // value as given.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();
    
        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="GetMemberDirectorySearchRow", Type=typeof(GetMemberDirectorySearchRow))]
        [global::System.Xml.Serialization.XmlArrayAttribute("Rows")]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMemberDirectorySearchOutputRowsToGetMemberDirectorySearchRow", "GetMemberDirectorySearchRow")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<GetMemberDirectorySearchRow> Rows
        {
            // Rows is the collection end of the association with GetMemberDirectorySearchRow.
            // XmlSerializer writes it as a Rows element containing GetMemberDirectorySearchRow
            // elements, and SoapIgnore excludes it from SOAP-encoded output.
            get
            {
                // The getter returns the live EntityCollection, so changes made through it change
                // which rows belong to this output.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMemberDirectorySearchRow>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchOutputRowsToGetMemberDirectorySearchRow", "GetMemberDirectorySearchRow");
            }
            set
            {
                // A null collection is ignored, so Rows can never be replaced with null through
                // this setter.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMemberDirectorySearchRow>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchOutputRowsToGetMemberDirectorySearchRow", "GetMemberDirectorySearchRow", value);
                }
            }
        }
        #endregion
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMemberDirectorySearchParam")]
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    public partial class GetMemberDirectorySearchParam : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetMemberDirectorySearchParam object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="ParamName">Initial value of ParamName.</param>
        /// <param name="ParamValue">Initial value of ParamValue.</param>
        public static GetMemberDirectorySearchParam CreateGetMemberDirectorySearchParam(global::System.String InternalKey, global::System.String NavigationKey, global::System.String ParamName, global::System.String ParamValue)
        {
            // All four arguments are strings, so every scalar except the key may end up null.
            // Example: CreateGetMemberDirectorySearchParam("p1", null, "City", null) yields
            // ParamName "City" and ParamValue null. The parameter is not yet related to any search
            // input.
            GetMemberDirectorySearchParam getMemberDirectorySearchParam = new GetMemberDirectorySearchParam();
            getMemberDirectorySearchParam.InternalKey = InternalKey;
            getMemberDirectorySearchParam.NavigationKey = NavigationKey;
            getMemberDirectorySearchParam.ParamName = ParamName;
            getMemberDirectorySearchParam.ParamValue = ParamValue;
            // The returned parameter has no related search input. Relating it through the input's
            // Params collection or this Params reference links both ends.
            return getMemberDirectorySearchParam;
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
                // String equality means an unchanged key produces no change reports.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The key is required, and a null key reaching this line throws a
                    // ConstraintException.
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
                    // Null is accepted, matching IsNullable=true on this property.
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
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ParamName
        {
            get
            {
                return _ParamName;
            }
            set
            {
                // ParamName has no uniqueness check. Two parameters under one input may carry the
                // same name.
                if (_ParamName != value)
                {
                    OnParamNameChanging(value);
                    ReportPropertyChanging("ParamName");
                    // Null is allowed, so a parameter can exist without a name.
                    _ParamName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParamName");
                    OnParamNameChanged();
                }
            }
        }
        private global::System.String _ParamName;
        partial void OnParamNameChanging(global::System.String value);
        partial void OnParamNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ParamValue
        {
            get
            {
                return _ParamValue;
            }
            set
            {
                // The value is stored as a string whatever it represents. No conversion or format
                // check happens here.
                if (_ParamValue != value)
                {
                    OnParamValueChanging(value);
                    ReportPropertyChanging("ParamValue");
                    // Null is allowed and stored unchanged.
                    _ParamValue = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ParamValue");
                    OnParamValueChanged();
                }
            }
        }
        private global::System.String _ParamValue;
        partial void OnParamValueChanging(global::System.String value);
        partial void OnParamValueChanged();
    
        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMemberDirectorySearchInputParamsToGetMemberDirectorySearchParam", "GetMemberDirectorySearchInput")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public GetMemberDirectorySearchInput Params
        {
            // Params here is the reference end of the same association as
            // GetMemberDirectorySearchInput.Params: one input, reached through a property with the
            // collection's name. XmlIgnore and SoapIgnore keep XML output from looping from
            // parameter back to input. DataContract serialization still includes it, relying on
            // IsReference=true.
            get
            {
                // Value is null while this parameter is not related to an input.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectorySearchInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchInputParamsToGetMemberDirectorySearchParam", "GetMemberDirectorySearchInput").Value;
            }
            // Assigning an input moves this parameter into that input's Params collection.
            // Assigning null removes it from its current input.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectorySearchInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchInputParamsToGetMemberDirectorySearchParam", "GetMemberDirectorySearchInput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<GetMemberDirectorySearchInput> ParamsReference
        {
            // This returns the EntityReference for reference-level work such as checking IsLoaded
            // or calling Load. Browsable(false) hides it from designers.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMemberDirectorySearchInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchInputParamsToGetMemberDirectorySearchParam", "GetMemberDirectorySearchInput");
            }
            set
            {
                // Only a non-null reference is installed through InitializeRelatedReference.
                // Assigning null is ignored, so clearing the parent must be done through Params
                // instead.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMemberDirectorySearchInput>("Milerel.DataServices.EF.Model.Base.DataModel.GetMemberDirectorySearchInputParamsToGetMemberDirectorySearchParam", "GetMemberDirectorySearchInput", value);
                }
            }
        }
        #endregion
    }
    
    #endregion
    
}
#pragma warning restore 1591

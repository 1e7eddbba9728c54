/*
 * Defines four Entity Framework entity types that carry a mobile employee-list lookup and a mobile
 * directory-listing lookup: two input classes hold paging, search and customer parameters, and two
 * output classes hold page metadata, a result flag and a related collection of
 * MobileDirectoryResults. Every scalar property follows the same pattern: the setter acts only
 * when the value differs, then reports the change before and after storing a value checked by
 * StructuralObject.SetValidValue. The attributes tie each class and property to the conceptual
 * model and expose it as a WCF data contract that keeps object references (IsReference=true) and
 * as a serializable type. The output collections live in the inherited RelationshipManager, not in
 * fields.
 */
using System;
using System.Data.Objects.DataClasses;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetEmployeeListInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class MobileGetEmployeeListInput : BusinessEntity 
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetEmployeeListInput object.
        /// </summary>
        public static MobileGetEmployeeListInput CreateMobileGetEmployeeListInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 ItemsPerPage, global::System.String MasterCustomerID, global::System.Int32 SubCustomerID, global::System.Int32 StartIndex, global::System.String SearchTerm)
        {
            // The factory takes plain int and string arguments and routes each one through its
            // property setter, so every assignment runs the change check and raises change
            // notifications instead of writing the backing fields directly.
            MobileGetEmployeeListInput mobileGetEmployeeListInput = new MobileGetEmployeeListInput();
            // On a fresh object _InternalKey is null, so a null argument equals the field, the
            // setter body is skipped, and SetValidValue never sees the null; only a non-null key
            // is stored.
            mobileGetEmployeeListInput.InternalKey = InternalKey;
            mobileGetEmployeeListInput.NavigationKey = NavigationKey;
            // The Int32 argument converts implicitly to Nullable<Int32>, so a factory-built object
            // never has ItemsPerPage null; passing 20 stores 20 and raises one changing/changed
            // pair.
            mobileGetEmployeeListInput.ItemsPerPage = ItemsPerPage;
            mobileGetEmployeeListInput.MasterCustomerID = MasterCustomerID;
            // SubCustomerID and StartIndex likewise arrive as non-null ints, so only objects built
            // with the default constructor can leave them null.
            mobileGetEmployeeListInput.SubCustomerID = SubCustomerID;
            mobileGetEmployeeListInput.StartIndex = StartIndex;
            mobileGetEmployeeListInput.SearchTerm = SearchTerm;
            // The new object is returned without being added to any context; the code shown only
            // fills its properties.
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
            // Returns the backing field as stored, with no lookup or conversion.
            get
            {
                return _InternalKey;
            }
            // Setting the same key twice, for example "A" then "A", raises no notifications
            // because the inequality check fails and the body is skipped.
            set
            {
                // String inequality here compares text ordinally, so a different instance with
                // equal characters counts as unchanged, while a change in letter case counts as a
                // change.
                if (_InternalKey != value)
                {
                    // The changing report must come before the field is written so that change
                    // tracking can capture the original value; reversing the order would record
                    // the new value as the original.
                    this.ReportPropertyChanging("InternalKey");
                    // Passing false marks the key as non-nullable, so SetValidValue throws a
                    // ConstraintException on null instead of storing it; any non-null string is
                    // returned unchanged.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // The changed report follows the write so that listeners read the new value
                    // from the getter.
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; it starts null until the setter stores a non-null
        /// value.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey
        {
            // Returns the stored value, which may be null because the property is declared
            // nullable.
            get
            {
                return _NavigationKey;
            }
            set
            {
                // A change from null to a string, or from one string to another, passes this
                // check; null to null does not.
                if (_NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    // Passing true permits null, so SetValidValue returns the value unchanged and
                    // nothing is thrown for any input.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// Backing field that stays null unless a non-null value is assigned.
        /// </summary>
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> ItemsPerPage
        {
            // The getter may return null, because the default constructor leaves ItemsPerPage
            // unset and only the factory guarantees a number.
            get
            {
                return _ItemsPerPage;
            }
            set
            {
                // The lifted != on Nullable<Int32> treats null and 0 as different, so setting 0 on
                // a fresh object raises notifications, while setting null again raises none.
                if (_ItemsPerPage != value)
                {
                    this.ReportPropertyChanging("ItemsPerPage");
                    // The Nullable<Int32> overload of SetValidValue performs no range check and
                    // stores whatever was passed, including negative numbers or 0.
                    _ItemsPerPage = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ItemsPerPage");
                }
            }
        }
        /// <summary>
        /// Holds the page size requested by the caller; no limit is enforced by this class.
        /// </summary>
        private Nullable<global::System.Int32> _ItemsPerPage;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MasterCustomerID
        {
            get
            {
                // Returns the customer identifier as a string, or null when it was never set.
                return _MasterCustomerID;
            }
            set
            {
                // Only a different string, or a switch between null and text, gets past this check
                // and raises notifications.
                if (_MasterCustomerID != value)
                {
                    this.ReportPropertyChanging("MasterCustomerID");
                    // Nullable is allowed, so clearing the value by assigning null succeeds and is
                    // reported like any other change.
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        /// <summary>
        /// Backing field for the customer identifier; the type does not constrain its format.
        /// </summary>
        private global::System.String _MasterCustomerID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> SubCustomerID
        {
            get
            {
                // Returns the numeric sub-identifier, which is null only on objects not built
                // through the factory.
                return _SubCustomerID;
            }
            set
            {
                // For example, 0 to 1 is reported as a change, but 1 to 1 is skipped without any
                // notification.
                if (_SubCustomerID != value)
                {
                    this.ReportPropertyChanging("SubCustomerID");
                    // The value is stored exactly as given, with no validation beyond the nullable
                    // overload.
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        /// <summary>
        /// Backing field for the sub-identifier, null by default.
        /// </summary>
        private Nullable<global::System.Int32> _SubCustomerID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> StartIndex
        {
            get
            {
                // Returns the starting position exactly as stored; the class neither computes nor
                // adjusts it from other properties.
                return _StartIndex;
            }
            set
            {
                // A null start index and 0 differ, so the first explicit 0 on a
                // default-constructed object is reported as a change.
                if (_StartIndex != value)
                {
                    this.ReportPropertyChanging("StartIndex");
                    // No bound check is applied, so a negative start index is stored as given.
                    _StartIndex = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("StartIndex");
                }
            }
        }
        /// <summary>
        /// Backing field for the starting position of the requested page.
        /// </summary>
        private Nullable<global::System.Int32> _StartIndex;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SearchTerm
        {
            get
            {
                // Returns the search text as assigned, without trimming or case folding.
                return _SearchTerm;
            }
            set
            {
                // Search text that differs only in letter case counts as a change, because the
                // comparison is ordinal.
                if (_SearchTerm != value)
                {
                    this.ReportPropertyChanging("SearchTerm");
                    // Null is accepted here, so a caller can clear the search by assigning null.
                    _SearchTerm = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SearchTerm");
                }
            }
        }
        /// <summary>
        /// Backing field for the search text, null until set.
        /// </summary>
        private global::System.String _SearchTerm;
    
        #endregion
    
    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetEmployeeListOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class MobileGetEmployeeListOutput : BusinessEntity 
    {
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            // Returns the output's own key, which is independent of any input object's key in this
            // code.
            get
            {
                return _InternalKey;
            }
            set
            {
                // As with the input types, an unchanged key skips both notifications and the null
                // check.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // A null key throws a ConstraintException here, since the nullable flag is
                    // false.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the output entity key.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String NavigationKey
        {
            get
            {
                // Returns the navigation value, which may be null.
                return _NavigationKey;
            }
            set
            {
                if (_NavigationKey != value)
                {
                    this.ReportPropertyChanging("NavigationKey");
                    // Null is permitted and stored unchanged.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the navigation value.
        /// </summary>
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> PageSize
        {
            get
            {
                // Returns the page size recorded on the output, which is null on a
                // default-constructed instance.
                return _PageSize;
            }
            set
            {
                // A change from null to 10, or from 10 to 20, raises the changing/changed pair; 10
                // to 10 raises nothing.
                if (_PageSize != value)
                {
                    this.ReportPropertyChanging("PageSize");
                    // Stores the value unchecked, so 0 or negative sizes pass through.
                    _PageSize = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("PageSize");
                }
            }
        }
        /// <summary>
        /// Backing field for the page size.
        /// </summary>
        private Nullable<global::System.Int32> _PageSize;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> TotalResults
        {
            get
            {
                // Returns the total count exactly as assigned; it is not computed from
                // EmployeeResultsList.
                return _TotalResults;
            }
            set
            {
                // Only a differing count, including a switch between null and a number, is
                // reported.
                if (_TotalResults != value)
                {
                    this.ReportPropertyChanging("TotalResults");
                    // No relation to PageSize or StartIndex is enforced; for example, a total of 5
                    // with a start index of 100 is stored as given.
                    _TotalResults = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("TotalResults");
                }
            }
        }
        /// <summary>
        /// Backing field for the total count.
        /// </summary>
        private Nullable<global::System.Int32> _TotalResults;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> StartIndex
        {
            get
            {
                // Returns the starting position recorded on the output.
                return _StartIndex;
            }
            set
            {
                // Lifted comparison: null and 0 count as different values here.
                if (_StartIndex != value)
                {
                    this.ReportPropertyChanging("StartIndex");
                    // The value is stored unchanged, without range validation.
                    _StartIndex = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("StartIndex");
                }
            }
        }
        /// <summary>
        /// Backing field for the starting position.
        /// </summary>
        private Nullable<global::System.Int32> _StartIndex;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                // The flag is tri-state: null until assigned, then true or false.
                return _operationResult;
            }
            set
            {
                // Moving from null to false is a change, so the first false on a
                // default-constructed object is reported.
                if (_operationResult != value)
                {
                    this.ReportPropertyChanging("operationResult");
                    // The Nullable<Boolean> overload returns the value as-is.
                    _operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Backing field for the result flag; the factory always sets it to true or false.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
    
        #endregion
    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetEmployeeListOutputEmployeeResultsListToMobileDirectoryResults", "MobileDirectoryResults")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="MobileDirectoryResults", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileDirectoryResults))]
        [global::System.Xml.Serialization.XmlArray("EmployeeResultsList")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnore]
        public global::System.Data.Objects.DataClasses.EntityCollection<MobileDirectoryResults> EmployeeResultsList
        {
            // Each read asks the RelationshipManager for the collection registered under this
            // relationship name and target role, so callers share one live collection rather than
            // a copy held in a field.
            get
            {
                // The relationship name and role strings must match the model's association
                // exactly; a mismatch prevents the manager from resolving the collection.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileDirectoryResults>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetEmployeeListOutputEmployeeResultsListToMobileDirectoryResults", "MobileDirectoryResults");
            }
            // The setter exists so that serializers can hand over a ready collection, which is
            // then attached to this entity under the same relationship.
            set
            {
                // Assigning null is ignored, so the existing related collection stays in place
                // rather than being cleared.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileDirectoryResults>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetEmployeeListOutputEmployeeResultsListToMobileDirectoryResults", "MobileDirectoryResults", value);
                }
            }
        }

        #endregion
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetEmployeeListOutput object.
        /// </summary>
        public static MobileGetEmployeeListOutput CreateMobileGetEmployeeListOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 PageSize, global::System.Int32 TotalResults, global::System.Int32 StartIndex, global::System.Boolean operationResult)
        {
            // The factory sets only scalar properties; EmployeeResultsList is left to the
            // RelationshipManager and is reached through its getter.
            MobileGetEmployeeListOutput mobileGetEmployeeListOutput = new MobileGetEmployeeListOutput();
            mobileGetEmployeeListOutput.InternalKey = InternalKey;
            mobileGetEmployeeListOutput.NavigationKey = NavigationKey;
            // Int32 arguments convert to non-null Nullable<Int32>, so PageSize, TotalResults and
            // StartIndex are never null on a factory-built output.
            mobileGetEmployeeListOutput.PageSize = PageSize;
            mobileGetEmployeeListOutput.TotalResults = TotalResults;
            mobileGetEmployeeListOutput.StartIndex = StartIndex;
            // The Boolean converts to a non-null Nullable<Boolean>, so the result flag is definite
            // after construction.
            mobileGetEmployeeListOutput.operationResult = operationResult;
            // The object is returned without being attached to any context.
            return mobileGetEmployeeListOutput;
        }
        #endregion
    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetDirectoryListingInput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class MobileGetDirectoryListingInput : BusinessEntity 
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetDirectoryListingInput object.
        /// </summary>
        public static MobileGetDirectoryListingInput CreateMobileGetDirectoryListingInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean IsStaffMember, global::System.Boolean IsMember, global::System.Int32 ItemsPerPage, global::System.String MasterCustomerID, global::System.Int32 SubCustomerID, global::System.String OrgID, global::System.String OrgUnitID, global::System.Int32 StartIndex, global::System.String SearchTerm)
        {
            // Builds a directory-listing input through the setters, so each of the eleven
            // assignments runs its own change check and notification.
            MobileGetDirectoryListingInput mobileGetDirectoryListingInput = new MobileGetDirectoryListingInput();
            // A null key is silently left null here for the same reason as in the other factories:
            // the fresh field already equals null, so validation is skipped.
            mobileGetDirectoryListingInput.InternalKey = InternalKey;
            mobileGetDirectoryListingInput.NavigationKey = NavigationKey;
            // Both Boolean flags convert to non-null Nullable<Boolean>, so factory-built inputs
            // always carry a definite true or false.
            mobileGetDirectoryListingInput.IsStaffMember = IsStaffMember;
            mobileGetDirectoryListingInput.IsMember = IsMember;
            mobileGetDirectoryListingInput.ItemsPerPage = ItemsPerPage;
            mobileGetDirectoryListingInput.MasterCustomerID = MasterCustomerID;
            mobileGetDirectoryListingInput.SubCustomerID = SubCustomerID;
            // The organisation identifiers pass through nullable string setters, so null arguments
            // are stored without error.
            mobileGetDirectoryListingInput.OrgID = OrgID;
            mobileGetDirectoryListingInput.OrgUnitID = OrgUnitID;
            mobileGetDirectoryListingInput.StartIndex = StartIndex;
            mobileGetDirectoryListingInput.SearchTerm = SearchTerm;
            // The object is returned without being added to any context.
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
                // Returns the key field as stored.
                return _InternalKey;
            }
            set
            {
                // An identical key skips notifications and validation alike.
                if (_InternalKey != value)
                {
                    this.ReportPropertyChanging("InternalKey");
                    // Non-nullable validation throws a ConstraintException when a null key reaches
                    // this call.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the key.
        /// </summary>
        private global::System.String _InternalKey;
    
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
                    this.ReportPropertyChanging("NavigationKey");
                    // Null is accepted and stored as given.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> IsStaffMember
        {
            get
            {
                // Returns null on an object built with the default constructor, otherwise true or
                // false.
                return _IsStaffMember;
            }
            set
            {
                // A change from null to false passes this check, so it is reported even though
                // false is the Boolean default.
                if (_IsStaffMember != value)
                {
                    this.ReportPropertyChanging("IsStaffMember");
                    // The value is stored as given, with no dependency on IsMember.
                    _IsStaffMember = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IsStaffMember");
                }
            }
        }
        /// <summary>
        /// Backing field for the staff flag.
        /// </summary>
        private Nullable<global::System.Boolean> _IsStaffMember;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> IsMember
        {
            get
            {
                return _IsMember;
            }
            set
            {
                // Each flag is compared and reported on its own; setting one never touches the
                // other.
                if (_IsMember != value)
                {
                    this.ReportPropertyChanging("IsMember");
                    // The Nullable<Boolean> overload stores the value unchanged.
                    _IsMember = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("IsMember");
                }
            }
        }
        /// <summary>
        /// Backing field for the member flag.
        /// </summary>
        private Nullable<global::System.Boolean> _IsMember;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> ItemsPerPage
        {
            get
            {
                return _ItemsPerPage;
            }
            set
            {
                // Null to 0 counts as a change; equal numbers are skipped.
                if (_ItemsPerPage != value)
                {
                    this.ReportPropertyChanging("ItemsPerPage");
                    // No range check is applied, so 0 or a negative number is stored as given.
                    _ItemsPerPage = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("ItemsPerPage");
                }
            }
        }
        private Nullable<global::System.Int32> _ItemsPerPage;
    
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
                if (_MasterCustomerID != value)
                {
                    this.ReportPropertyChanging("MasterCustomerID");
                    // Null is permitted here, unlike for the key.
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private global::System.String _MasterCustomerID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                if (_SubCustomerID != value)
                {
                    this.ReportPropertyChanging("SubCustomerID");
                    // The value is stored unchanged.
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerID;
    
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
                // Ordinal comparison: text differing only in case is treated as a change.
                if (_OrgID != value)
                {
                    this.ReportPropertyChanging("OrgID");
                    // Nullable, so clearing the value with null is allowed and reported.
                    _OrgID = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrgID");
                }
            }
        }
        /// <summary>
        /// Backing field for the organisation identifier.
        /// </summary>
        private global::System.String _OrgID;
    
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
                    this.ReportPropertyChanging("OrgUnitID");
                    // Null passes validation and is stored.
                    _OrgUnitID = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("OrgUnitID");
                }
            }
        }
        /// <summary>
        /// Backing field for the organisational unit identifier.
        /// </summary>
        private global::System.String _OrgUnitID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> StartIndex
        {
            get
            {
                return _StartIndex;
            }
            set
            {
                if (_StartIndex != value)
                {
                    this.ReportPropertyChanging("StartIndex");
                    // A negative or zero start index is stored without complaint.
                    _StartIndex = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("StartIndex");
                }
            }
        }
        private Nullable<global::System.Int32> _StartIndex;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SearchTerm
        {
            get
            {
                return _SearchTerm;
            }
            set
            {
                if (_SearchTerm != value)
                {
                    this.ReportPropertyChanging("SearchTerm");
                    // The search text is stored as given, and null is allowed.
                    _SearchTerm = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("SearchTerm");
                }
            }
        }
        /// <summary>
        /// Backing field for the search text.
        /// </summary>
        private global::System.String _SearchTerm;
    
        #endregion
    
    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetDirectoryListingOutput")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class MobileGetDirectoryListingOutput : BusinessEntity 
    {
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
                    this.ReportPropertyChanging("InternalKey");
                    // Null throws a ConstraintException because the key is declared non-nullable.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    this.ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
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
                    this.ReportPropertyChanging("NavigationKey");
                    // Null passes through unchanged.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    this.ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> PageSize
        {
            get
            {
                return _PageSize;
            }
            set
            {
                if (_PageSize != value)
                {
                    this.ReportPropertyChanging("PageSize");
                    // The page size is stored unchecked.
                    _PageSize = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("PageSize");
                }
            }
        }
        private Nullable<global::System.Int32> _PageSize;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> TotalResults
        {
            get
            {
                return _TotalResults;
            }
            set
            {
                if (_TotalResults != value)
                {
                    this.ReportPropertyChanging("TotalResults");
                    // The total count is stored as given and is not derived from
                    // DirectoryResultsList.
                    _TotalResults = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("TotalResults");
                }
            }
        }
        private Nullable<global::System.Int32> _TotalResults;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int32> StartIndex
        {
            get
            {
                return _StartIndex;
            }
            set
            {
                if (_StartIndex != value)
                {
                    this.ReportPropertyChanging("StartIndex");
                    // The starting position is stored without validation.
                    _StartIndex = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("StartIndex");
                }
            }
        }
        private Nullable<global::System.Int32> _StartIndex;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> operationResult
        {
            get
            {
                return _operationResult;
            }
            set
            {
                if (_operationResult != value)
                {
                    this.ReportPropertyChanging("operationResult");
                    // Stores true, false or null as given.
                    _operationResult = StructuralObject.SetValidValue(value);
                    this.ReportPropertyChanged("operationResult");
                }
            }
        }
        /// <summary>
        /// Backing field for the result flag, null until assigned.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
    
        #endregion
    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetDirectoryListingOutputDirectoryResultsListToMobileDirectoryResults", "MobileDirectoryResults")]
        [global::System.Xml.Serialization.XmlArrayItem(ElementName="MobileDirectoryResults", Type=typeof(global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileDirectoryResults))]
        [global::System.Xml.Serialization.XmlArray("DirectoryResultsList")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Xml.Serialization.SoapIgnore]
        public global::System.Data.Objects.DataClasses.EntityCollection<MobileDirectoryResults> DirectoryResultsList
        {
            get
            {
                // Uses the directory-listing association name, distinct from the employee-list
                // one, so the two output types never share a related collection even though both
                // hold MobileDirectoryResults.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileDirectoryResults>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetDirectoryListingOutputDirectoryResultsListToMobileDirectoryResults", "MobileDirectoryResults");
            }
            set
            {
                // A null assignment is ignored, leaving the current collection attached.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileDirectoryResults>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetDirectoryListingOutputDirectoryResultsListToMobileDirectoryResults", "MobileDirectoryResults", value);
                }
            }
        }

        #endregion
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileGetDirectoryListingOutput object.
        /// </summary>
        public static MobileGetDirectoryListingOutput CreateMobileGetDirectoryListingOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 PageSize, global::System.Int32 TotalResults, global::System.Int32 StartIndex, global::System.Boolean operationResult)
        {
            // As with the employee-list output, only scalar values are set here, and
            // DirectoryResultsList comes from the RelationshipManager on first read.
            MobileGetDirectoryListingOutput mobileGetDirectoryListingOutput = new MobileGetDirectoryListingOutput();
            mobileGetDirectoryListingOutput.InternalKey = InternalKey;
            mobileGetDirectoryListingOutput.NavigationKey = NavigationKey;
            // The numeric arguments become non-null Nullable<Int32> values through implicit
            // conversion.
            mobileGetDirectoryListingOutput.PageSize = PageSize;
            mobileGetDirectoryListingOutput.TotalResults = TotalResults;
            mobileGetDirectoryListingOutput.StartIndex = StartIndex;
            mobileGetDirectoryListingOutput.operationResult = operationResult;
            // The filled object is returned without being attached to any context.
            return mobileGetDirectoryListingOutput;
        }
        #endregion
    }
    #endregion
}

/*
 * Stores one result row for several mobile lookups as an Entity Framework entity keyed on the
 * string InternalKey, with name, employer, address, image, membership, customer and type columns.
 * The static factory fills an instance through the public setters, so each value passes the same
 * unchanged-check, hooks, change reports and null validation as later assignments. Beyond the
 * scalar columns, the entity can point to up to three parent entities, a directory listing output,
 * an employee list output and a meeting registrants output, each reached through the relationship
 * manager by a relationship name and a role name. Each parent is exposed twice: once as the
 * related object itself and once as the EntityReference that holds it.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.Data.Objects.DataClasses;
    using System.ComponentModel;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;
    
    [Serializable()]
    [DataContract(IsReference=true)]
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileDirectoryResults")]
    public partial class MobileDirectoryResults : BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new MobileDirectoryResults object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Address">Initial value of the Address property.</param>
        /// <param name="EmployerName">Initial value of the EmployerName property.</param>
        /// <param name="FirstName">Initial value of the FirstName property.</param>
        /// <param name="ImageURL">Initial value of the ImageURL property.</param>
        /// <param name="IsMember">Initial value of the IsMember property.</param>
        /// <param name="LastName">Initial value of the LastName property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="PreferredName">Initial value of the PreferredName property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="Type">Initial value of the Type property.</param>
        /// <param name="JobTitle">Initial value of the JobTitle property.</param>
        public static MobileDirectoryResults CreateMobileDirectoryResults(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Address, global::System.String EmployerName, global::System.String FirstName, global::System.String ImageURL, global::System.Boolean IsMember, global::System.String LastName, global::System.String MasterCustomerID, global::System.String PreferredName, global::System.Int32 SubCustomerID, global::System.String Type, global::System.String JobTitle)
        {
            // Assigning through the setters instead of the fields means every argument triggers
            // the change-reporting sequence; a null InternalKey passed here stays null without an
            // error, because the new object's field is already null and the setter skips
            // validation.
            MobileDirectoryResults mobileDirectoryResults = new MobileDirectoryResults();
            mobileDirectoryResults.InternalKey = InternalKey;
            mobileDirectoryResults.NavigationKey = NavigationKey;
            mobileDirectoryResults.Address = Address;
            mobileDirectoryResults.EmployerName = EmployerName;
            mobileDirectoryResults.FirstName = FirstName;
            mobileDirectoryResults.ImageURL = ImageURL;
            // IsMember and SubCustomerID take non-nullable arguments but back nullable properties,
            // so an instance built by the factory always has values for both, for example IsMember
            // false and SubCustomerID 0 rather than null.
            mobileDirectoryResults.IsMember = IsMember;
            mobileDirectoryResults.LastName = LastName;
            mobileDirectoryResults.MasterCustomerID = MasterCustomerID;
            mobileDirectoryResults.PreferredName = PreferredName;
            mobileDirectoryResults.SubCustomerID = SubCustomerID;
            mobileDirectoryResults.Type = Type;
            // The factory sets no parent, so all three navigation properties return null until a
            // relationship is set or loaded.
            mobileDirectoryResults.JobTitle = JobTitle;
            return mobileDirectoryResults;
        }
        #endregion
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // Ordinal string comparison means only a real change of contents, such as "K1" to
                // "K2", continues into the hooks and notifications; reassigning the same text does
                // nothing.
                if (_InternalKey != value)
                {
                    // The Changing hook sees the old value still stored in the field and the new
                    // one as its argument, because it runs before the base class is told and
                    // before the field is written.
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Passing false marks the key as non-nullable, so assigning null to a key that
                    // already has a value throws a ConstraintException before the field changes,
                    // and neither the completion report nor the Changed hook runs.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; the only write path is the setter above.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Without a body in another part of this partial class these hook calls do nothing; a body
        /// added elsewhere runs once per real change.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    // Every string column after the key passes true, so null is stored without
                    // complaint; empty strings are stored too, since only null is checked.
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
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String Address
        {
            get
            {
                return _Address;
            }
            set
            {
                if (_Address != value)
                {
                    OnAddressChanging(value);
                    ReportPropertyChanging("Address");
                    _Address = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Address");
                    OnAddressChanged();
                }
            }
        }
        private global::System.String _Address;
        partial void OnAddressChanging(global::System.String value);
        partial void OnAddressChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String EmployerName
        {
            get
            {
                return _EmployerName;
            }
            set
            {
                if (_EmployerName != value)
                {
                    OnEmployerNameChanging(value);
                    ReportPropertyChanging("EmployerName");
                    _EmployerName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmployerName");
                    OnEmployerNameChanged();
                }
            }
        }
        private global::System.String _EmployerName;
        partial void OnEmployerNameChanging(global::System.String value);
        partial void OnEmployerNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String FirstName
        {
            get
            {
                return _FirstName;
            }
            set
            {
                // The comparison is case-sensitive, so changing "Ann" to "ann" counts as a change
                // and raises the full sequence of hooks and notifications.
                if (_FirstName != value)
                {
                    OnFirstNameChanging(value);
                    ReportPropertyChanging("FirstName");
                    _FirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FirstName");
                    OnFirstNameChanged();
                }
            }
        }
        private global::System.String _FirstName;
        partial void OnFirstNameChanging(global::System.String value);
        partial void OnFirstNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ImageURL
        {
            get
            {
                return _ImageURL;
            }
            set
            {
                if (_ImageURL != value)
                {
                    OnImageURLChanging(value);
                    ReportPropertyChanging("ImageURL");
                    // The value is stored as given; nothing here checks that it is a well-formed
                    // URL.
                    _ImageURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ImageURL");
                    OnImageURLChanged();
                }
            }
        }
        private global::System.String _ImageURL;
        partial void OnImageURLChanging(global::System.String value);
        partial void OnImageURLChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Boolean> IsMember
        {
            get
            {
                return _IsMember;
            }
            set
            {
                // The lifted comparison treats null, true and false as three distinct values, so
                // moving from null to false counts as a change, while null over null does not.
                if (_IsMember != value)
                {
                    OnIsMemberChanging(value);
                    ReportPropertyChanging("IsMember");
                    // The nullable overload of SetValidValue accepts null and both Boolean values
                    // and returns the value unchanged.
                    _IsMember = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsMember");
                    OnIsMemberChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _IsMember;
        partial void OnIsMemberChanging(Nullable<global::System.Boolean> value);
        partial void OnIsMemberChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String LastName
        {
            get
            {
                return _LastName;
            }
            set
            {
                if (_LastName != value)
                {
                    OnLastNameChanging(value);
                    ReportPropertyChanging("LastName");
                    _LastName = StructuralObject.SetValidValue(value, true);
                    // The completion report is raised only after the field holds the new value, so
                    // handlers reacting to it read the updated name.
                    ReportPropertyChanged("LastName");
                    OnLastNameChanged();
                }
            }
        }
        private global::System.String _LastName;
        partial void OnLastNameChanging(global::System.String value);
        partial void OnLastNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnMasterCustomerIDChanging(value);
                    ReportPropertyChanging("MasterCustomerID");
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                    OnMasterCustomerIDChanged();
                }
            }
        }
        private global::System.String _MasterCustomerID;
        partial void OnMasterCustomerIDChanging(global::System.String value);
        partial void OnMasterCustomerIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String PreferredName
        {
            get
            {
                return _PreferredName;
            }
            set
            {
                if (_PreferredName != value)
                {
                    OnPreferredNameChanging(value);
                    ReportPropertyChanging("PreferredName");
                    _PreferredName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PreferredName");
                    OnPreferredNameChanged();
                }
            }
        }
        private global::System.String _PreferredName;
        partial void OnPreferredNameChanging(global::System.String value);
        partial void OnPreferredNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.Nullable<global::System.Int32> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // Lifted comparison: changing 3 to null or null to 3 counts as a change, and null
                // over null is skipped.
                if (_SubCustomerID != value)
                {
                    OnSubCustomerIDChanging(value);
                    ReportPropertyChanging("SubCustomerID");
                    // No range is enforced here; any Int32 value, including negatives, is stored.
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                    OnSubCustomerIDChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerID;
        partial void OnSubCustomerIDChanging(Nullable<global::System.Int32> value);
        partial void OnSubCustomerIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String Type
        {
            get
            {
                return _Type;
            }
            set
            {
                if (_Type != value)
                {
                    OnTypeChanging(value);
                    ReportPropertyChanging("Type");
                    // Type is an ordinary nullable string column; no set of allowed values is
                    // checked here.
                    _Type = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Type");
                    OnTypeChanged();
                }
            }
        }
        private global::System.String _Type;
        partial void OnTypeChanging(global::System.String value);
        partial void OnTypeChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String JobTitle
        {
            get
            {
                return _JobTitle;
            }
            set
            {
                if (_JobTitle != value)
                {
                    OnJobTitleChanging(value);
                    ReportPropertyChanging("JobTitle");
                    // Same nullable-string validation as the other optional columns; the Changed
                    // hook runs only after the completion report.
                    _JobTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("JobTitle");
                    OnJobTitleChanged();
                }
            }
        }
        private global::System.String _JobTitle;
        partial void OnJobTitleChanging(global::System.String value);
        partial void OnJobTitleChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// MobileDirectoryResults belonging to this MobileGetDirectoryListingOutput.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetDirectoryListingOutputDirectoryResultsListToMobileDirectoryResults", "MobileGetDirectoryListingOutput")]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.MobileGetDirectoryListingOutput DirectoryResultsList
        {
            // Reads the parent through the relationship manager using the relationship name and
            // role name, then returns the EntityReference's Value, which is null when no parent is
            // set or when it has not been loaded.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileGetDirectoryListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetDirectoryListingOutputDirectoryResultsListToMobileDirectoryResults", "MobileGetDirectoryListingOutput").Value;
            }
            // Assigning the parent sets Value on the same EntityReference the getter uses, so the
            // relationship manager keeps both ends of the relationship in step; assigning null
            // clears the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileGetDirectoryListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetDirectoryListingOutputDirectoryResultsListToMobileDirectoryResults", "MobileGetDirectoryListingOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileGetDirectoryListingOutput> DirectoryResultsListReference
        {
            // Returns the EntityReference itself, which carries the relationship state and loading
            // calls, instead of the related object; the strings must match those used by
            // DirectoryResultsList so both members act on one reference.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileGetDirectoryListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetDirectoryListingOutputDirectoryResultsListToMobileDirectoryResults", "MobileGetDirectoryListingOutput");
            }
            // This setter exists so a deserializer can supply a whole reference object. Because
            // the navigation property is marked XmlIgnore and SoapIgnore, only the data contract
            // path carries the parent.
            set
            {
                // A null reference is ignored rather than clearing anything; only a non-null
                // reference is handed to InitializeRelatedReference to become this entity's
                // reference for the relationship.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileGetDirectoryListingOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetDirectoryListingOutputDirectoryResultsListToMobileDirectoryResults", "MobileGetDirectoryListingOutput", value);
                }
            }
        }
        /// <summary>
        /// MobileDirectoryResults belonging to this MobileGetEmployeeListOutput.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetEmployeeListOutputEmployeeResultsListToMobileDirectoryResults", "MobileGetEmployeeListOutput")]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.MobileGetEmployeeListOutput EmployeeResultsList
        {
            // Works like DirectoryResultsList but through a separate relationship and role, so an
            // entity can have an employee list parent independently of any directory listing
            // parent.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileGetEmployeeListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetEmployeeListOutputEmployeeResultsListToMobileDirectoryResults", "MobileGetEmployeeListOutput").Value;
            }
            // Setting Value here changes only the employee list relationship; the other two parent
            // links are untouched.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileGetEmployeeListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetEmployeeListOutputEmployeeResultsListToMobileDirectoryResults", "MobileGetEmployeeListOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileGetEmployeeListOutput> EmployeeResultsListReference
        {
            // Returns the reference object for the employee list relationship; the relationship
            // and role strings must stay identical to those used by EmployeeResultsList.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileGetEmployeeListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetEmployeeListOutputEmployeeResultsListToMobileDirectoryResults", "MobileGetEmployeeListOutput");
            }
            set
            {
                // Null is ignored; a non-null reference is installed through
                // InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileGetEmployeeListOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetEmployeeListOutputEmployeeResultsListToMobileDirectoryResults", "MobileGetEmployeeListOutput", value);
                }
            }
        }
        /// <summary>
        /// MobileDirectoryResults belonging to this MobileSearchMeetingRegistrantsOutput.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.Base.DataModel", "MobileSearchMeetingRegistrantsOutputMeetingRegistrantsListToMobileDirectoryResults", "MobileSearchMeetingRegistrantsOutput")]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.MobileSearchMeetingRegistrantsOutput MeetingRegistrantsList
        {
            // Third independent parent link, for the meeting registrants output; the related
            // object is null until set or loaded.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileSearchMeetingRegistrantsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileSearchMeetingRegistrantsOutputMeetingRegistrantsListToMobileDirectoryResults", "MobileSearchMeetingRegistrantsOutput").Value;
            }
            // Setting Value updates only the meeting registrants relationship and leaves the other
            // parents alone.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileSearchMeetingRegistrantsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileSearchMeetingRegistrantsOutputMeetingRegistrantsListToMobileDirectoryResults", "MobileSearchMeetingRegistrantsOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileSearchMeetingRegistrantsOutput> MeetingRegistrantsListReference
        {
            // Exposes the EntityReference for the meeting registrants relationship, using the same
            // relationship and role strings as MeetingRegistrantsList.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileSearchMeetingRegistrantsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileSearchMeetingRegistrantsOutputMeetingRegistrantsListToMobileDirectoryResults", "MobileSearchMeetingRegistrantsOutput");
            }
            set
            {
                // As with the other reference setters, null leaves the existing reference in
                // place, and only a non-null value is passed to InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.MobileSearchMeetingRegistrantsOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileSearchMeetingRegistrantsOutputMeetingRegistrantsListToMobileDirectoryResults", "MobileSearchMeetingRegistrantsOutput", value);
                }
            }
        }

        #endregion

    
    }
}

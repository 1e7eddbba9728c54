/*
 * Declares three Entity Framework entity types for the OBNORA data model. The first carries the
 * identifiers for deleting a communication. The second is one directory result row, and the third
 * is an event format entry with a code, description and count. Each type is keyed only by its
 * InternalKey string and has a static factory that fills every scalar through the public setters.
 * Each scalar write goes through the inherited changing/changed notification pair, so tracking
 * sees the old value and then the new one. The directory result and event format types also reach
 * parent entities through the relationship manager, using association names that must match the
 * model metadata.
 */
#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileDeleteCommunicationInput")]
    public class MobileDeleteCommunicationInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileDeleteCommunicationInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="CommunicationId">Initial value of the CommunicationId property.</param>
        /// <param name="AddedOrModifiedBy">Initial value of the AddedOrModifiedBy property.</param>
        public static MobileDeleteCommunicationInput CreateMobileDeleteCommunicationInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerID, global::System.Int32 SubCustomerID, global::System.String CommunicationId, global::System.String AddedOrModifiedBy)
        {
            // Each argument is assigned through its property setter rather than the backing field,
            // so the non-null check on InternalKey and the change notifications also run during
            // construction. A null InternalKey makes the factory fail before it returns.
            // SubCustomerID is taken as a plain Int32 and widened to the nullable property, so a
            // factory-built instance never has it null; passing 0 stores 0, not null.
            MobileDeleteCommunicationInput mobileDeleteCommunicationInput = new MobileDeleteCommunicationInput();
            mobileDeleteCommunicationInput.InternalKey = InternalKey;
            mobileDeleteCommunicationInput.NavigationKey = NavigationKey;
            mobileDeleteCommunicationInput.MasterCustomerID = MasterCustomerID;
            mobileDeleteCommunicationInput.SubCustomerID = SubCustomerID;
            mobileDeleteCommunicationInput.CommunicationId = CommunicationId;
            mobileDeleteCommunicationInput.AddedOrModifiedBy = AddedOrModifiedBy;
            // The returned instance is new and not attached to any context; the factory itself
            // does not add it anywhere.
            return mobileDeleteCommunicationInput;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// OBNORA Required Property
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
                // String inequality compares by value, so assigning an equal string (for example
                // "K1" over "K1") skips both notifications and leaves the entity's tracked state
                // as it was.
                if (_InternalKey != value)
                {
                    // The changing notice must come before the field write and the changed notice
                    // after it, so listeners can read the old value first and the new value
                    // second. Dropping or swapping either call breaks that pairing.
                    ReportPropertyChanging("InternalKey");
                    // Passing false marks the key as non-nullable: SetValidValue throws a
                    // ConstraintException when value is null, so only null is rejected and the
                    // field never takes null through this setter.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key. No constructor sets it, so it stays null on an
        /// instance made with new until the setter or the factory assigns it.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// OBNORA Required, for child acquisition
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
                // Same by-value guard as the key, so re-assigning the current navigation key
                // raises nothing.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // Passing true allows null here, so clearing NavigationKey is accepted and the
                    // string is stored as given.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        /// <summary>
        /// Backing field for NavigationKey; unlike the key field it may legitimately hold null.
        /// </summary>
        private global::System.String _NavigationKey;
    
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
                // MasterCustomerID is a string while SubCustomerID below is a nullable int, so the
                // two parts of the customer identity are compared and validated differently.
                if (_MasterCustomerID != value)
                {
                    ReportPropertyChanging("MasterCustomerID");
                    // Nullable string: null is stored without error, and no length or format check
                    // is made on the identifier.
                    _MasterCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private global::System.String _MasterCustomerID;
    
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
                // With nullable ints the != operator is lifted. Null versus 0 counts as a change
                // and raises notifications, while null versus null does not, so setting null twice
                // notifies only once.
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    // The Nullable<Int32> overload of SetValidValue takes no nullability flag and
                    // passes the value through unchanged.
                    _SubCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        /// <summary>
        /// Backing field for SubCustomerID. It is null on a new instance but is set to a concrete
        /// number whenever the factory is used.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _SubCustomerID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CommunicationId
        {
            get
            {
                return _CommunicationId;
            }
            set
            {
                // Skips notifications when the same communication identifier is assigned again.
                if (_CommunicationId != value)
                {
                    ReportPropertyChanging("CommunicationId");
                    // Null is allowed, so an instance can exist without a CommunicationId even
                    // though the factory requires the argument.
                    _CommunicationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CommunicationId");
                }
            }
        }
        private global::System.String _CommunicationId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String AddedOrModifiedBy
        {
            get
            {
                return _AddedOrModifiedBy;
            }
            set
            {
                // By-value comparison again; assigning the same user string leaves change tracking
                // untouched.
                if (_AddedOrModifiedBy != value)
                {
                    ReportPropertyChanging("AddedOrModifiedBy");
                    // Nullable string, stored as given with no trimming or length check.
                    _AddedOrModifiedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                }
            }
        }
        /// <summary>
        /// Backing field for AddedOrModifiedBy, last of the six scalars this type carries.
        /// </summary>
        private global::System.String _AddedOrModifiedBy;
        #endregion
    
    
    }
    
    /// <summary>
    /// The Results for Business Entity MobileDirectory.  Resulting Output from the Business Process (Business Rule) MobileDirectory.Get.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileDirectoryResults")]
    public class MobileDirectoryResults : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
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
            // The factory takes thirteen positional arguments, eleven of them strings, and the
            // assignments below follow the parameter order one to one. Callers that swap two
            // adjacent strings get no compiler error. Each assignment runs the property's setter,
            // so notifications fire for every field.
            MobileDirectoryResults mobileDirectoryResults = new MobileDirectoryResults();
            mobileDirectoryResults.InternalKey = InternalKey;
            mobileDirectoryResults.NavigationKey = NavigationKey;
            mobileDirectoryResults.Address = Address;
            mobileDirectoryResults.EmployerName = EmployerName;
            mobileDirectoryResults.FirstName = FirstName;
            mobileDirectoryResults.ImageURL = ImageURL;
            // IsMember arrives as a plain Boolean and is widened to the nullable property. A
            // factory-built row therefore always has true or false here; false stays false and is
            // never turned into null.
            mobileDirectoryResults.IsMember = IsMember;
            mobileDirectoryResults.LastName = LastName;
            mobileDirectoryResults.MasterCustomerID = MasterCustomerID;
            mobileDirectoryResults.PreferredName = PreferredName;
            // SubCustomerID is widened from Int32 in the same way, so the factory cannot produce a
            // row with a missing sub-customer number.
            mobileDirectoryResults.SubCustomerID = SubCustomerID;
            mobileDirectoryResults.Type = Type;
            mobileDirectoryResults.JobTitle = JobTitle;
            // The instance is returned with no parent relations set; the navigation properties
            // below stay empty until assigned or loaded.
            return mobileDirectoryResults;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// OBNORA Business Entity Primary Key Field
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
                // Equal key strings skip both notifications, so re-assigning the current key is a
                // no-op.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // False makes null illegal: SetValidValue throws a ConstraintException on
                    // null, so this primary key can never be cleared through the setter.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the primary key; null only on an instance created with new and not yet
        /// assigned.
        /// </summary>
        private global::System.String _InternalKey;
    
        /// <summary>
        /// OBNORA Required, for child acquisition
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
                    ReportPropertyChanging("NavigationKey");
                    // Null is accepted for the navigation key, unlike the primary key above.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Address
        {
            get
            {
                return _Address;
            }
            set
            {
                // The change check avoids notifications when the same address text is re-assigned.
                if (_Address != value)
                {
                    ReportPropertyChanging("Address");
                    // Address is nullable and stored exactly as passed.
                    _Address = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Address");
                }
            }
        }
        private global::System.String _Address;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    ReportPropertyChanging("EmployerName");
                    // Nullable, so a directory row may lack an employer name.
                    _EmployerName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmployerName");
                }
            }
        }
        private global::System.String _EmployerName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String FirstName
        {
            get
            {
                return _FirstName;
            }
            set
            {
                // By-value comparison on the first name; unchanged text raises no events.
                if (_FirstName != value)
                {
                    ReportPropertyChanging("FirstName");
                    // Stored as given; no trimming or casing is applied, so "Ann " and "Ann" count
                    // as different values.
                    _FirstName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FirstName");
                }
            }
        }
        private global::System.String _FirstName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    ReportPropertyChanging("ImageURL");
                    // The image URL is kept as a plain string; it is not parsed or checked as a
                    // URI here.
                    _ImageURL = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ImageURL");
                }
            }
        }
        private global::System.String _ImageURL;
    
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
                // Lifted comparison on the nullable Boolean: going from null to false counts as a
                // change and raises notifications, while false to false does not.
                if (_IsMember != value)
                {
                    ReportPropertyChanging("IsMember");
                    // The Nullable<Boolean> overload has no nullability flag, so null, true and
                    // false are all stored as given.
                    _IsMember = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsMember");
                }
            }
        }
        /// <summary>
        /// Backing field for IsMember; null on a fresh instance and true or false after the
        /// factory.
        /// </summary>
        private global::System.Nullable<global::System.Boolean> _IsMember;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    ReportPropertyChanging("LastName");
                    // Nullable last name, stored without validation.
                    _LastName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LastName");
                }
            }
        }
        private global::System.String _LastName;
    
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
                if (_MasterCustomerID != value)
                {
                    ReportPropertyChanging("MasterCustomerID");
                    // The master customer identifier is a nullable string here too, matching the
                    // delete input type above.
                    _MasterCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
                }
            }
        }
        private global::System.String _MasterCustomerID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    ReportPropertyChanging("PreferredName");
                    // Nullable; a row may have a preferred name, a first name, both or neither,
                    // and nothing here reconciles them.
                    _PreferredName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PreferredName");
                }
            }
        }
        private global::System.String _PreferredName;
    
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
                // Lifted nullable comparison: null to 0 is a change, 0 to 0 is not.
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    // Passed through unchanged by the nullable-int overload.
                    _SubCustomerID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private global::System.Nullable<global::System.Int32> _SubCustomerID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    ReportPropertyChanging("Type");
                    // Type is a free-form nullable string; no set of allowed values is enforced in
                    // this setter.
                    _Type = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Type");
                }
            }
        }
        private global::System.String _Type;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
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
                    ReportPropertyChanging("JobTitle");
                    // Nullable job title, stored as given.
                    _JobTitle = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("JobTitle");
                }
            }
        }
        /// <summary>
        /// Backing field for JobTitle, the last scalar of this type.
        /// </summary>
        private global::System.String _JobTitle;
        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetDirectoryListingOutputDirectoryResultsListToMobileDirectoryResults", "MobileGetDirectoryListingOutput")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetDirectoryListingOutput DirectoryResultsList
        {
            // Looks up the single-valued end of the association by its full name, which is the
            // namespace followed by the association name given in the attribute above, and by the
            // target role. Value is null when no listing output is present in the reference. If
            // the association is renamed in the model, this string and the attribute must change
            // together, or the lookup fails at run time.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetDirectoryListingOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetDirectoryListingOutputDirectoryResultsListToMobileDirectoryResults", "MobileGetDirectoryListingOutput").Value;
            }
            // Assigning through Value relates this row to the given listing output, replacing any
            // earlier one on this association. Assigning null removes the relation rather than
            // being ignored.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetDirectoryListingOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetDirectoryListingOutputDirectoryResultsListToMobileDirectoryResults", "MobileGetDirectoryListingOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetDirectoryListingOutput> DirectoryResultsListReference
        {
            // Returns the EntityReference object itself rather than the related entity. Callers
            // can use it to load, attach or inspect the relation.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetDirectoryListingOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetDirectoryListingOutputDirectoryResultsListToMobileDirectoryResults", "MobileGetDirectoryListingOutput");
            }
            // Null assignments are ignored. A non-null reference, such as one rebuilt by the
            // DataContract serializer, is attached to this entity's relationship manager through
            // InitializeRelatedReference.
            set
            {
                // Without this guard a null coming from a serialized payload would reach
                // InitializeRelatedReference; with it, such a null leaves the existing reference
                // untouched.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetDirectoryListingOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetDirectoryListingOutputDirectoryResultsListToMobileDirectoryResults", "MobileGetDirectoryListingOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetEmployeeListOutputEmployeeResultsListToMobileDirectoryResults", "MobileGetEmployeeListOutput")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetEmployeeListOutput EmployeeResultsList
        {
            // A second, independent association: the same results type can also hang under an
            // employee list output. This link is unrelated to the directory listing one, so a row
            // may have both, either or neither parent.
            get
            {
                // XmlIgnore and SoapIgnore keep XML and SOAP serializers away from this
                // entity-valued property. DataMember still includes it for DataContract
                // serialization, where IsReference on the class lets a parent-child cycle be
                // written once instead of looping.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetEmployeeListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetEmployeeListOutputEmployeeResultsListToMobileDirectoryResults", "MobileGetEmployeeListOutput").Value;
            }
            // Setting null here clears only the employee-list relation; the other two parent links
            // on this row are unaffected.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetEmployeeListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetEmployeeListOutputEmployeeResultsListToMobileDirectoryResults", "MobileGetEmployeeListOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetEmployeeListOutput> EmployeeResultsListReference
        {
            // Returns the reference object for the employee-list association, with the same full
            // name and role strings as the property above; the two must stay identical.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetEmployeeListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetEmployeeListOutputEmployeeResultsListToMobileDirectoryResults", "MobileGetEmployeeListOutput");
            }
            // As with the directory reference, only a non-null reference object is wired in.
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetEmployeeListOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetEmployeeListOutputEmployeeResultsListToMobileDirectoryResults", "MobileGetEmployeeListOutput", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileSearchMeetingRegistrantsOutputMeetingRegistrantsListToMobileDirectoryResults", "MobileSearchMeetingRegistrantsOutput")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSearchMeetingRegistrantsOutput MeetingRegistrantsList
        {
            // Third parent association, linking the row to a meeting registrant search output
            // through its own association name and role.
            get
            {
                // Returns null when no search output is related; callers must check before reading
                // its members.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSearchMeetingRegistrantsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSearchMeetingRegistrantsOutputMeetingRegistrantsListToMobileDirectoryResults", "MobileSearchMeetingRegistrantsOutput").Value;
            }
            // Assigning replaces whatever search output this row was related to on this
            // association only.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSearchMeetingRegistrantsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSearchMeetingRegistrantsOutputMeetingRegistrantsListToMobileDirectoryResults", "MobileSearchMeetingRegistrantsOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSearchMeetingRegistrantsOutput> MeetingRegistrantsListReference
        {
            // Gives access to the underlying reference, so callers can tell an unloaded relation
            // from an empty one instead of just seeing null.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSearchMeetingRegistrantsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSearchMeetingRegistrantsOutputMeetingRegistrantsListToMobileDirectoryResults", "MobileSearchMeetingRegistrantsOutput");
            }
            // Setter used when a serialized reference is restored.
            set
            {
                // Null is ignored, so an absent reference in incoming data does not clear the
                // existing one.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSearchMeetingRegistrantsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSearchMeetingRegistrantsOutputMeetingRegistrantsListToMobileDirectoryResults", "MobileSearchMeetingRegistrantsOutput", value);
                }
            }
        }
    
        #endregion
    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileEventFormat")]
    public class MobileEventFormat : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileEventFormat object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Code">Initial value of the Code property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="Count">Initial value of the Count property.</param>
        public static MobileEventFormat CreateMobileEventFormat(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Code, global::System.String Description, global::System.Int32 Count)
        {
            // Count is taken as a plain Int32 and widened to the nullable property, so a
            // factory-built format always has a number. Passing 0 stores 0, which the getter then
            // returns as 0, not null.
            MobileEventFormat mobileEventFormat = new MobileEventFormat();
            mobileEventFormat.InternalKey = InternalKey;
            mobileEventFormat.NavigationKey = NavigationKey;
            mobileEventFormat.Code = Code;
            mobileEventFormat.Description = Description;
            mobileEventFormat.Count = Count;
            // Returned without a parent calendar; EventFormatListCount stays empty until assigned
            // or loaded.
            return mobileEventFormat;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// OBNORA Required Property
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
                // By-value guard, so re-assigning the current key raises no notifications.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // False forbids null: SetValidValue throws a ConstraintException on null,
                    // keeping the entity key present once set through here.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the key; null until first assigned.
        /// </summary>
        private global::System.String _InternalKey;
    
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
                    ReportPropertyChanging("NavigationKey");
                    // Nullable navigation key, stored as given.
                    _NavigationKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Code
        {
            get
            {
                return _Code;
            }
            set
            {
                // Re-assigning the same code string skips the change notifications.
                if (_Code != value)
                {
                    ReportPropertyChanging("Code");
                    // Code is a nullable string; no list of allowed codes is enforced here.
                    _Code = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Code");
                }
            }
        }
        private global::System.String _Code;
    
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
                if (_Description != value)
                {
                    ReportPropertyChanging("Description");
                    // Nullable description, stored without trimming or length checks.
                    _Description = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> Count
        {
            get
            {
                return _Count;
            }
            set
            {
                // Lifted comparison on the nullable count: null to 0 counts as a change, 5 to 5
                // does not, so notifications fire only when the stored number or its presence
                // differs.
                if (_Count != value)
                {
                    ReportPropertyChanging("Count");
                    // The nullable-int overload passes the value through unchanged, so negative
                    // counts are stored as given.
                    _Count = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Count");
                }
            }
        }
        /// <summary>
        /// Backing field for Count; null on an instance made with new and not yet assigned.
        /// </summary>
        private global::System.Nullable<global::System.Int32> _Count;
        #endregion
        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileICalendarEventFormatListCountToMobileEventFormat", "MobileICalendar")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendar EventFormatListCount
        {
            // Reads the related calendar through the association whose full name is the namespace
            // plus the association name in the attribute above, with the calendar as the target
            // role. It returns null when no calendar is related.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendar>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendarEventFormatListCountToMobileEventFormat", "MobileICalendar").Value;
            }
            // Assigning relates this format to the given calendar, replacing any earlier one; null
            // removes the relation.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendar>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendarEventFormatListCountToMobileEventFormat", "MobileICalendar").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.BrowsableAttribute(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendar> EventFormatListCountReference
        {
            // Returns the EntityReference for the calendar link, using the same name and role
            // strings as the property above; both places must stay in step.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendar>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendarEventFormatListCountToMobileEventFormat", "MobileICalendar");
            }
            // Setter for restoring a serialized reference to the calendar.
            set
            {
                // Null is ignored here; only a non-null reference object is attached through
                // InitializeRelatedReference.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendar>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileICalendarEventFormatListCountToMobileEventFormat", "MobileICalendar", value);
                }
            }
        }
    
        #endregion
    
    }
    #endregion
    
}

#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileFullProfile")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class MobileFullProfile : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileFullProfile object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="Credentials">Initial value of Credentials.</param>
        /// <param name="Type">Initial value of Type.</param>
        /// <param name="Id">Initial value of Id.</param>
        /// <param name="MasterCustomerId">Initial value of MasterCustomerId.</param>
        /// <param name="SubCustomerId">Initial value of SubCustomerId.</param>
        /// <param name="EncrMasterCustomerId">Initial value of EncrMasterCustomerId.</param>
        /// <param name="EncrSubCustomerId">Initial value of EncrSubCustomerId.</param>
        /// <param name="DisplayName">Initial value of DisplayName.</param>
        /// <param name="OrganizationId">Initial value of OrganizationId.</param>
        /// <param name="OrganizationUnitId">Initial value of OrganizationUnitId.</param>
        /// <param name="PreferredCurrency">Initial value of PreferredCurrency.</param>
        /// <param name="JobTitle">Initial value of JobTitle.</param>
        /// <param name="CCType">Initial value of CCType.</param>
        /// <param name="CCNumber">Initial value of CCNumber.</param>
        /// <param name="ModOper">Initial value of ModOper.</param>
        /// <param name="IncludeInDirectory">Initial value of IncludeInDirectory.</param>
        /// <param name="IncludeInMobileDirectory">Initial value of IncludeInMobileDirectory.</param>
        /// <param name="AddedOrModifiedBy">Initial value of AddedOrModifiedBy.</param>
        public static MobileFullProfile CreateMobileFullProfile(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Credentials, global::System.String Type, global::System.String Id, global::System.String MasterCustomerId, global::System.String SubCustomerId, global::System.String EncrMasterCustomerId, global::System.String EncrSubCustomerId, global::System.String DisplayName, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String PreferredCurrency, global::System.String JobTitle, global::System.String CCType, global::System.String CCNumber, global::System.String ModOper, global::System.Boolean IncludeInDirectory, global::System.Boolean IncludeInMobileDirectory, global::System.String AddedOrModifiedBy)
        {
            // The factory assigns through the public property setters rather than the fields. Each
            // assignment below therefore runs the same inequality test, change reporting and
            // SetValidValue check that a later edit would.
            MobileFullProfile mobileFullProfile = new MobileFullProfile();
            // InternalKey is assigned first, and it is the only non-nullable member. A null here
            // makes SetValidValue throw before any other field is filled, so the caller never
            // receives a half-built object.
            mobileFullProfile.InternalKey = InternalKey;
            mobileFullProfile.NavigationKey = NavigationKey;
            mobileFullProfile.Credentials = Credentials;
            mobileFullProfile.Type = Type;
            // Id is an ordinary nullable column in this model, because the attribute marks
            // InternalKey as the entity key. Nothing in this class makes Id unique or links it to
            // the key.
            mobileFullProfile.Id = Id;
            mobileFullProfile.MasterCustomerId = MasterCustomerId;
            mobileFullProfile.SubCustomerId = SubCustomerId;
            // EncrMasterCustomerId and EncrSubCustomerId are stored exactly as passed. Nothing
            // here derives them from MasterCustomerId or SubCustomerId, so any pairing between
            // them is the caller's job.
            mobileFullProfile.EncrMasterCustomerId = EncrMasterCustomerId;
            mobileFullProfile.EncrSubCustomerId = EncrSubCustomerId;
            mobileFullProfile.DisplayName = DisplayName;
            mobileFullProfile.OrganizationId = OrganizationId;
            mobileFullProfile.OrganizationUnitId = OrganizationUnitId;
            mobileFullProfile.PreferredCurrency = PreferredCurrency;
            mobileFullProfile.JobTitle = JobTitle;
            mobileFullProfile.CCType = CCType;
            mobileFullProfile.CCNumber = CCNumber;
            mobileFullProfile.ModOper = ModOper;
            // The two directory flags arrive as plain bool, but the properties are bool?. Through
            // the implicit conversion, a profile built here never starts with a null flag; only a
            // later assignment can make one null.
            mobileFullProfile.IncludeInDirectory = IncludeInDirectory;
            mobileFullProfile.IncludeInMobileDirectory = IncludeInMobileDirectory;
            mobileFullProfile.AddedOrModifiedBy = AddedOrModifiedBy;
            // The factory leaves the navigation collections alone. Each one is created empty by
            // the relationship manager the first time its getter is read.
            return mobileFullProfile;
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
            // Reading returns the backing field as stored; no loading, conversion or notification
            // happens on get.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares contents, not instances. Assigning an equal string,
                // even a different object with the same characters, skips both notifications and
                // leaves the tracked state unchanged.
                if (_InternalKey != value)
                {
                    // The change must be reported before the field is written so the change
                    // tracker can capture the old key value. Moving this call below the assignment
                    // would record the new value as the original.
                    ReportPropertyChanging("InternalKey");
                    // The false argument marks the key as non-nullable, so SetValidValue throws on
                    // null instead of storing it. The name strings on the lines around it must
                    // match the model's property name exactly.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    // This is raised only after the field holds the new value, so a handler that
                    // reads InternalKey sees the updated key.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// This is the backing field for the entity key. Writing it directly would bypass change
        /// reporting, which is why the factory goes through the property.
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
                // The comparison happens before any notification. An assignment that changes
                // nothing costs only this test and never marks the entity modified.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // The true argument lets null through unchanged, matching IsNullable=true in
                    // the attribute above; the flag and the attribute must stay in agreement.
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
        public global::System.String Credentials
        {
            get
            {
                return _Credentials;
            }
            set
            {
                if (_Credentials != value)
                {
                    // Each scalar setter follows the same sequence: Changing, then assign, then
                    // Changed. The name string is the only part that differs per property, and a
                    // typo in it reports the change under a name the model does not have.
                    ReportPropertyChanging("Credentials");
                    _Credentials = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Credentials");
                }
            }
        }
        /// <summary>
        /// Like every scalar here, this field is exposed through a DataMember property, so its
        /// value is part of the serialized form of the entity.
        /// </summary>
        private global::System.String _Credentials;
    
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
                // For example, setting Type to the same text twice raises the Changing and Changed
                // pair only on the first call. The second call finds the field equal and returns
                // without notifying.
                if (_Type != value)
                {
                    ReportPropertyChanging("Type");
                    _Type = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Type");
                }
            }
        }
        /// <summary>
        /// The field starts null on construction, and the factory overwrites it with whatever
        /// argument was passed, null included.
        /// </summary>
        private global::System.String _Type;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Id
        {
            get
            {
                return _Id;
            }
            set
            {
                if (_Id != value)
                {
                    // Id reports under its own name only. Changing it does not touch InternalKey
                    // or the entity key.
                    ReportPropertyChanging("Id");
                    _Id = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Id");
                }
            }
        }
        private global::System.String _Id;
    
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
                    ReportPropertyChanging("MasterCustomerId");
                    // Whatever string is given is stored. There is no trimming, length check or
                    // format check before SetValidValue stores it.
                    _MasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // This property is independent of MasterCustomerId: changing one raises
                // notifications for that property alone.
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.String _SubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EncrMasterCustomerId
        {
            get
            {
                return _EncrMasterCustomerId;
            }
            set
            {
                if (_EncrMasterCustomerId != value)
                {
                    ReportPropertyChanging("EncrMasterCustomerId");
                    // The value is stored as supplied; this setter applies no transformation to
                    // it.
                    _EncrMasterCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EncrMasterCustomerId");
                }
            }
        }
        private global::System.String _EncrMasterCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EncrSubCustomerId
        {
            get
            {
                return _EncrSubCustomerId;
            }
            set
            {
                if (_EncrSubCustomerId != value)
                {
                    ReportPropertyChanging("EncrSubCustomerId");
                    _EncrSubCustomerId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EncrSubCustomerId");
                }
            }
        }
        private global::System.String _EncrSubCustomerId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String DisplayName
        {
            get
            {
                return _DisplayName;
            }
            set
            {
                // Null and the empty string differ here. Going from null to "" passes this test
                // and raises both notifications, while going from "" to "" does not.
                if (_DisplayName != value)
                {
                    ReportPropertyChanging("DisplayName");
                    _DisplayName = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DisplayName");
                }
            }
        }
        private global::System.String _DisplayName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrganizationId
        {
            get
            {
                return _OrganizationId;
            }
            set
            {
                if (_OrganizationId != value)
                {
                    ReportPropertyChanging("OrganizationId");
                    // This is a scalar value held on this row and is not tied to the Organization
                    // navigation collection. Setting one never updates the other.
                    _OrganizationId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationId");
                }
            }
        }
        private global::System.String _OrganizationId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String OrganizationUnitId
        {
            get
            {
                return _OrganizationUnitId;
            }
            set
            {
                if (_OrganizationUnitId != value)
                {
                    ReportPropertyChanging("OrganizationUnitId");
                    // This is stored independently of OrganizationId; nothing here checks that the
                    // two values relate to each other.
                    _OrganizationUnitId = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("OrganizationUnitId");
                }
            }
        }
        private global::System.String _OrganizationUnitId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String PreferredCurrency
        {
            get
            {
                return _PreferredCurrency;
            }
            set
            {
                // Any string is accepted, including an empty one. The comparison is ordinal, so
                // "usd" and "USD" count as different, and a case-only change raises both
                // notifications.
                if (_PreferredCurrency != value)
                {
                    ReportPropertyChanging("PreferredCurrency");
                    _PreferredCurrency = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PreferredCurrency");
                }
            }
        }
        private global::System.String _PreferredCurrency;
    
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
                    // Like the other optional strings, this property can be reset to null at any
                    // time, and doing so from a non-null value reports a change.
                    _JobTitle = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("JobTitle");
                }
            }
        }
        private global::System.String _JobTitle;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CCType
        {
            get
            {
                return _CCType;
            }
            set
            {
                // CCType and CCNumber are set independently, and no code here checks that their
                // values agree.
                if (_CCType != value)
                {
                    ReportPropertyChanging("CCType");
                    _CCType = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CCType");
                }
            }
        }
        private global::System.String _CCType;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String CCNumber
        {
            get
            {
                return _CCNumber;
            }
            set
            {
                if (_CCNumber != value)
                {
                    ReportPropertyChanging("CCNumber");
                    // The value is kept as the full string passed in; this setter applies no
                    // masking or trimming.
                    _CCNumber = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("CCNumber");
                }
            }
        }
        private global::System.String _CCNumber;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ModOper
        {
            get
            {
                return _ModOper;
            }
            set
            {
                if (_ModOper != value)
                {
                    ReportPropertyChanging("ModOper");
                    // ModOper is nullable like the other non-key strings. The factory still
                    // demands an argument for it, but that argument may be null.
                    _ModOper = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ModOper");
                }
            }
        }
        private global::System.String _ModOper;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IncludeInDirectory
        {
            get
            {
                return _IncludeInDirectory;
            }
            set
            {
                // This is a lifted comparison on bool?: null versus false counts as different.
                // Moving from null to false therefore raises notifications even though neither
                // value is true.
                if (_IncludeInDirectory != value)
                {
                    ReportPropertyChanging("IncludeInDirectory");
                    // The nullable-boolean overload of SetValidValue takes no nullability flag and
                    // returns the value as given.
                    _IncludeInDirectory = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IncludeInDirectory");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IncludeInDirectory;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Boolean> IncludeInMobileDirectory
        {
            get
            {
                return _IncludeInMobileDirectory;
            }
            set
            {
                // This flag is independent of IncludeInDirectory; the two can hold any
                // combination, for example true here and null there.
                if (_IncludeInMobileDirectory != value)
                {
                    ReportPropertyChanging("IncludeInMobileDirectory");
                    _IncludeInMobileDirectory = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IncludeInMobileDirectory");
                }
            }
        }
        private global::System.Nullable<global::System.Boolean> _IncludeInMobileDirectory;
    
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
                if (_AddedOrModifiedBy != value)
                {
                    ReportPropertyChanging("AddedOrModifiedBy");
                    // Nothing in this class fills this in on save; it changes only when code
                    // assigns it, and it follows the same notification rules as the other strings.
                    _AddedOrModifiedBy = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("AddedOrModifiedBy");
                }
            }
        }
        /// <summary>
        /// This is the last scalar backing field; the navigation properties below keep no fields of
        /// their own and delegate everything to the relationship manager.
        /// </summary>
        private global::System.String _AddedOrModifiedBy;

        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileFullProfileUrlsToMobileNameValues", "MobileNameValues")]
        [global::System.Runtime.Serialization.DataMemberAttribute()        ]
[global::System.Xml.Serialization.XmlArray("Urls")]
    [global::System.Xml.Serialization.XmlArrayItem(ElementName = "MobileNameValues", Type = typeof(MobileNameValues))]
    [global::System.Xml.Serialization.SoapIgnore()]
public global::System.Data.Objects.DataClasses.EntityCollection<MobileNameValues> Urls
        {
            // XML serialization writes these items under an Urls element with MobileNameValues
            // children. SoapIgnore leaves the property out of SOAP-encoded output, and DataMember
            // keeps it in data-contract output.
            get
            {
                // Each read asks the relationship manager for the collection keyed by the fully
                // qualified relationship name and the target role name. The manager creates that
                // collection empty the first time, so callers can add to it directly without a
                // null check.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileNameValues>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileUrlsToMobileNameValues", "MobileNameValues");
            }
            set
            {
                // A null assignment is ignored rather than clearing the relationship, so the
                // getter still returns the existing collection afterwards. A non-null value goes
                // to InitializeRelatedCollection, which is how a serializer that needs a setter
                // hands in a collection it has built.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileNameValues>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileUrlsToMobileNameValues", "MobileNameValues", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileFullProfilePhoneNumbersToMobi" +
            "lePhoneNumbers", "MobilePhoneNumbers")]
        [global::System.Runtime.Serialization.DataMemberAttribute()        ]
[global::System.Xml.Serialization.XmlArray("PhoneNumbers")]
    [global::System.Xml.Serialization.XmlArrayItem(ElementName = "MobilePhoneNumbers", Type = typeof(MobilePhoneNumbers))]
    [global::System.Xml.Serialization.SoapIgnore()]
public global::System.Data.Objects.DataClasses.EntityCollection<MobilePhoneNumbers> PhoneNumbers
        {
            get
            {
                // The relationship name is split across two literals, and the compiler joins them
                // into one string. The joined text must match the model's association name
                // exactly, or the lookup fails.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobilePhoneNumbers>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfilePhoneNumbersToMobilePhoneNum" +
                        "bers", "MobilePhoneNumbers");
            }
            set
            {
                // As with every collection setter here, null is skipped, and emptying the phone
                // numbers means removing items from the returned collection.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobilePhoneNumbers>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfilePhoneNumbersToMobilePhoneNum" +
                            "bers", "MobilePhoneNumbers", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileFullProfileOrganizationToMobileProfileOrganization", "MobileProfileOrganization")]
        [global::System.Runtime.Serialization.DataMemberAttribute()        ]
[global::System.Xml.Serialization.XmlArray("Organization")]
    [global::System.Xml.Serialization.XmlArrayItem(ElementName = "MobileProfileOrganization", Type = typeof(MobileProfileOrganization))]
    [global::System.Xml.Serialization.SoapIgnore()]
public global::System.Data.Objects.DataClasses.EntityCollection<MobileProfileOrganization> Organization
        {
            get
            {
                // Despite the singular name, this is an EntityCollection, so a profile can hold
                // any number of MobileProfileOrganization items, including none.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileProfileOrganization>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileOrganizationToMobileProfileO" +
                        "rganization", "MobileProfileOrganization");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileProfileOrganization>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileOrganizationToMobileProfileO" +
                            "rganization", "MobileProfileOrganization", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileFullProfilePhotosToMobilePhoto", "MobilePhoto")]
        [global::System.Runtime.Serialization.DataMemberAttribute()        ]
[global::System.Xml.Serialization.XmlArray("Photos")]
    [global::System.Xml.Serialization.XmlArrayItem(ElementName = "MobilePhoto", Type = typeof(MobilePhoto))]
    [global::System.Xml.Serialization.SoapIgnore()]
public global::System.Data.Objects.DataClasses.EntityCollection<MobilePhoto> Photos
        {
            get
            {
                // The XmlArray and XmlArrayItem attributes above rename the wrapper to Photos and
                // each child to MobilePhoto in XML output, independent of the C# property name.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobilePhoto>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfilePhotosToMobilePhoto", "MobilePhoto");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobilePhoto>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfilePhotosToMobilePhoto", "MobilePhoto", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileFullProfileCompanyContactToMobileCompanyContact", "MobileCompanyContact")]
        [global::System.Runtime.Serialization.DataMemberAttribute()        ]
[global::System.Xml.Serialization.XmlArray("CompanyContact")]
    [global::System.Xml.Serialization.XmlArrayItem(ElementName = "MobileCompanyContact", Type = typeof(MobileCompanyContact))]
    [global::System.Xml.Serialization.SoapIgnore()]
public global::System.Data.Objects.DataClasses.EntityCollection<MobileCompanyContact> CompanyContact
        {
            get
            {
                // This uses the same get-or-create lookup as the other collections. Only the
                // relationship name and the role string tie it to MobileCompanyContact.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileCompanyContact>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileCompanyContactToMobileCompan" +
                        "yContact", "MobileCompanyContact");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileCompanyContact>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileCompanyContactToMobileCompan" +
                            "yContact", "MobileCompanyContact", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileFullProfileNameToMobileProfileName", "MobileProfileName")]
        [global::System.Runtime.Serialization.DataMemberAttribute()        ]
[global::System.Xml.Serialization.XmlArray("Name")]
    [global::System.Xml.Serialization.XmlArrayItem(ElementName = "MobileProfileName", Type = typeof(MobileProfileName))]
    [global::System.Xml.Serialization.SoapIgnore()]
public global::System.Data.Objects.DataClasses.EntityCollection<MobileProfileName> Name
        {
            get
            {
                // Name is also a collection. Code that expects a single MobileProfileName has to
                // pick an element, and the collection may be empty.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileProfileName>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileNameToMobileProfileName", "MobileProfileName");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileProfileName>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileNameToMobileProfileName", "MobileProfileName", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileFullProfileEmailsToMobileNameValues", "MobileNameValues")]
        [global::System.Runtime.Serialization.DataMemberAttribute()        ]
[global::System.Xml.Serialization.XmlArray("Emails")]
    [global::System.Xml.Serialization.XmlArrayItem(ElementName = "MobileNameValues", Type = typeof(MobileNameValues))]
    [global::System.Xml.Serialization.SoapIgnore()]
public global::System.Data.Objects.DataClasses.EntityCollection<MobileNameValues> Emails
        {
            get
            {
                // Emails, Urls and Roles all hold MobileNameValues and are kept apart only by
                // their relationship names. Passing another property's name here would merge one
                // list into another.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileNameValues>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileEmailsToMobileNameValues", "MobileNameValues");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileNameValues>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileEmailsToMobileNameValues", "MobileNameValues", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileFullProfileRolesToMobileNameValues", "MobileNameValues")]
        [global::System.Runtime.Serialization.DataMemberAttribute()        ]
[global::System.Xml.Serialization.XmlArray("Roles")]
    [global::System.Xml.Serialization.XmlArrayItem(ElementName = "MobileNameValues", Type = typeof(MobileNameValues))]
    [global::System.Xml.Serialization.SoapIgnore()]
public global::System.Data.Objects.DataClasses.EntityCollection<MobileNameValues> Roles
        {
            get
            {
                // Roles uses its own relationship name, so adding a MobileNameValues here does not
                // place it in Emails or Urls, even though the element type is the same.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileNameValues>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileRolesToMobileNameValues", "MobileNameValues");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileNameValues>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileRolesToMobileNameValues", "MobileNameValues", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileFullProfileAddressesToMobile" +
            "ProfileAddresses", "MobileProfileAddresses")]
        [global::System.Runtime.Serialization.DataMemberAttribute()        ]
[global::System.Xml.Serialization.XmlArray("Addresses")]
    [global::System.Xml.Serialization.XmlArrayItem(ElementName = "MobileProfileAddresses", Type = typeof(MobileProfileAddresses))]
    [global::System.Xml.Serialization.SoapIgnore()]
public global::System.Data.Objects.DataClasses.EntityCollection<MobileProfileAddresses> Addresses
        {
            get
            {
                // The item type and the XML child element are both MobileProfileAddresses, and the
                // wrapper element is Addresses.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileProfileAddresses>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileAddressesToMobileProfileAdd" +
                        "resses", "MobileProfileAddresses");
            }
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileProfileAddresses>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileAddressesToMobileProfileAdd" +
                            "resses", "MobileProfileAddresses", value);
                }
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetProfileOutputEntryToMobileFullProfile", "MobileGetProfileOutput")]
        [global::System.Runtime.Serialization.DataMemberAttribute()        ]
[global::System.Xml.Serialization.XmlIgnore()]
[global::System.Xml.Serialization.SoapIgnore()]
public MobileGetProfileOutput Entry
        {
            // XmlIgnore keeps XmlSerializer from writing this link, while DataMember still
            // includes it for DataContractSerializer. There, IsReference=true on the class lets
            // the two related objects refer to each other without infinite output.
            get
            {
                // The getter reads the Value of the related EntityReference. The result is null
                // when no MobileGetProfileOutput is related or when the related object has not
                // been loaded.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetProfileOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutputEntryToMobileFullProf" +
                        "ile", "MobileGetProfileOutput").Value;
            }
            // Unlike the collection setters, this one does not skip null: assigning null clears
            // the link to MobileGetProfileOutput, and assigning an object replaces it.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetProfileOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutputEntryToMobileFullProf" +
                        "ile", "MobileGetProfileOutput").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.Browsable(false)        ]
public global::System.Data.Objects.DataClasses.EntityReference<MobileGetProfileOutput> EntryReference
        {
            get
            {
                // This returns the EntityReference object itself, so callers can check IsLoaded,
                // call Load or read the related EntityKey without going through Entry.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetProfileOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutputEntryToMobileFullProf" +
                        "ile", "MobileGetProfileOutput");
            }
            // Browsable(false) hides this property from designer property grids, while DataMember
            // keeps it in serialized output.
            set
            {
                // Null is ignored. A non-null reference is passed to InitializeRelatedReference,
                // the path used when a serialized EntityReference is set back onto the entity.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetProfileOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetProfileOutputEntryToMobileFullProf" +
                            "ile", "MobileGetProfileOutput", value);
                }
            }
        }

        #endregion

    }

}

#pragma warning restore 1591

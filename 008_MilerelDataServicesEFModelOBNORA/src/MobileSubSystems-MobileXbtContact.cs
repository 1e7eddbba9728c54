/*
 * Five Entity Framework entity classes, MobileSubSystems, MobileTracks,
 * MobileValidateUserCredentialsInput, MobileValidateUserCredentialsOutput and MobileXbtContact,
 * hold scalar values and links to other entities of the OBNORA data model. Each class has a static
 * factory that creates an instance and fills every scalar through its public setter, so
 * construction and later edits take the same path. Every scalar setter follows one order: skip if
 * the value is unchanged, call the Changing partial hook, report the change as starting, store the
 * value through StructuralObject.SetValidValue, report it as done, then call the Changed hook.
 * Navigation properties keep no fields of their own. They read and write through the
 * RelationshipManager, using relationship and role names that must match their
 * EdmRelationshipNavigationPropertyAttribute values. DataMember, XmlIgnore, SoapIgnore and
 * XmlArray attributes decide which links data-contract and XML serialization include.
 */
using System;
using System.Data.Objects;

using System.Runtime.Serialization;
using System.Data.Objects.DataClasses;
using Milerel.DataServices.Common.Interfaces;
using System.Xml.Serialization;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileSubSystems")]
    [DataContract(IsReference=true)]
    [Serializable()]
    public partial class MobileSubSystems : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileSubSystems object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="SubSystem">Initial value of the SubSystem property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        public static MobileSubSystems CreateMobileSubSystems(global::System.String InternalKey, global::System.String NavigationKey, global::System.String SubSystem, global::System.String Description)
        {
            // The entity is created detached, with every field at its default. Each argument goes
            // through the public setter rather than the backing field, so the factory fires the
            // same partial hooks and change reports that a later edit would.
            MobileSubSystems mobileSubSystems = new MobileSubSystems();
            // InternalKey is the entity key and is marked non-nullable, yet a null argument does
            // not throw here. The backing field is already null, so the setter's inequality test
            // is false and SetValidValue is never called. The non-null check only applies when a
            // key that is already set is replaced with null.
            mobileSubSystems.InternalKey = InternalKey;
            mobileSubSystems.NavigationKey = NavigationKey;
            mobileSubSystems.SubSystem = SubSystem;
            mobileSubSystems.Description = Description;
            return mobileSubSystems;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            // The steps below are the same in every scalar setter of the five classes; only the
            // property name, the backing field and the nullability flag differ.
            set
            {
                // Strings compare by value here. Reassigning an equal string, such as "A1" over
                // "A1", raises no notifications and leaves the entity's tracked state untouched;
                // only a real change runs the steps below.
                if (_InternalKey != value)
                {
                    // The Changing hook gets the proposed value before anything is reported or
                    // stored, so an implementation that throws rejects the value and leaves the
                    // field and tracking state as they were. When no part of the class implements
                    // the hook, the call is removed along with it.
                    OninternalKeyChanging(value);
                    // ReportPropertyChanging comes before the write and ReportPropertyChanged
                    // after it, both naming the property exactly as declared. Bracketing the write
                    // this way lets the framework's change tracking capture the value that is
                    // being replaced.
                    ReportPropertyChanging("InternalKey");
                    // Passing false declares the value non-nullable: SetValidValue throws a
                    // ConstraintException for null and otherwise returns the string unchanged.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // The Changed hook runs only after the field is stored and both reports are
                    // made, so an implementation reads the new value through the property.
                    OninternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the key. It starts null on a new object, which is why the factory's
        /// null case is a no-op.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// These declarations let another part of the partial class add logic around key changes.
        /// An implementing declaration must use this exact spelling, OninternalKeyChanging, and
        /// return void; the Changing hook receives the incoming value and the Changed hook takes
        /// nothing.
        /// </summary>
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // Passing true allows null, so SetValidValue hands back whatever was assigned,
                    // null included. NavigationKey, SubSystem and Description all take this path.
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
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String SubSystem
        {
            get
            {
                return _SubSystem;
            }
            set
            {
                if (_SubSystem != value)
                {
                    OnSubSystemChanging(value);
                    ReportPropertyChanging("SubSystem");
                    // SubSystem differs from the key only in passing true, so a null assignment is
                    // stored and reported like any other change.
                    _SubSystem = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubSystem");
                    OnSubSystemChanged();
                }
            }
        }
        private global::System.String _SubSystem;
        partial void OnSubSystemChanging(global::System.String value);
        partial void OnSubSystemChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnDescriptionChanging(value);
                    ReportPropertyChanging("Description");
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                    OnDescriptionChanged();
                }
            }
        }
        private global::System.String _Description;
        partial void OnDescriptionChanging(global::System.String value);
        partial void OnDescriptionChanged();

        #endregion

    
        #region NavigationProperties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetPurchaseHistoryOutputSubSystemListToMobileSubSystems", "MobileGetPurchaseHistoryOutput")]
        public MobileGetPurchaseHistoryOutput SubSystemList
        {
            get
            {
                // The RelationshipManager is reached through an explicit IEntityWithRelationships
                // cast, which depends on BusinessEntity implementing that interface. The full
                // relationship name plus the role name locate the EntityReference. Value is the
                // single related MobileGetPurchaseHistoryOutput, or null when none is related or
                // it has not been loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetPurchaseHistoryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetPurchaseHistoryOutputSubSystemListToMobileSubSystems", "MobileGetPurchaseHistoryOutput").Value;
            }
            // Assigning Value links this entity to the given MobileGetPurchaseHistoryOutput and
            // replaces any earlier link; null removes the link without deleting either entity.
            // XmlIgnore and SoapIgnore keep this property out of XML and SOAP output, while
            // DataMember keeps it in data-contract serialization.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetPurchaseHistoryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetPurchaseHistoryOutputSubSystemListToMobileSubSystems", "MobileGetPurchaseHistoryOutput").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [DataMember()]
        public EntityReference<MobileGetPurchaseHistoryOutput> SubSystemListReference
        {
            get
            {
                // Returns the EntityReference itself rather than its Value. Callers can then test
                // IsLoaded, call Load or read the related EntityKey without touching the related
                // entity. The relationship and role strings must be the same as in the getter
                // above.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetPurchaseHistoryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetPurchaseHistoryOutputSubSystemListToMobileSubSystems", "MobileGetPurchaseHistoryOutput");
            }
            set
            {
                // A null assignment is ignored and the existing reference stays in place. A
                // non-null reference, such as one set during data-contract deserialization of this
                // DataMember, is bound to this entity's RelationshipManager through
                // InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetPurchaseHistoryOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetPurchaseHistoryOutputSubSystemListToMobileSubSystems", "MobileGetPurchaseHistoryOutput", value);
                }
            }
        }

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileTracks")]
    [DataContract(IsReference=true)]
    [Serializable()]
    public partial class MobileTracks : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileTracks object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Tracks">Initial value of the Tracks property.</param>
        /// <param name="Descr">Initial value of the Descr property.</param>
        public static MobileTracks CreateMobileTracks(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Tracks, global::System.String Descr)
        {
            // Built the same way as MobileSubSystems: a detached instance whose four strings are
            // routed through their setters in parameter order, InternalKey first. The link
            // properties stay unset until they are assigned through the navigation properties.
            MobileTracks mobileTracks = new MobileTracks();
            mobileTracks.InternalKey = InternalKey;
            mobileTracks.NavigationKey = NavigationKey;
            mobileTracks.Tracks = Tracks;
            mobileTracks.Descr = Descr;
            return mobileTracks;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Only the key passes false. A later null assignment over a key that is
                    // already set throws here, after ReportPropertyChanging has run but before
                    // ReportPropertyChanged. The Changed report and hook are therefore skipped.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Tracks
        {
            get
            {
                return _Tracks;
            }
            set
            {
                // Like every string guard here, this is an ordinal value comparison, so "track"
                // and "Track" count as different and both trigger notifications.
                if (_Tracks != value)
                {
                    OnTracksChanging(value);
                    ReportPropertyChanging("Tracks");
                    // Tracks accepts null, and any string assigned is kept exactly as given;
                    // nothing at this level trims or length-checks it.
                    _Tracks = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Tracks");
                    OnTracksChanged();
                }
            }
        }
        private global::System.String _Tracks;
        partial void OnTracksChanging(global::System.String value);
        partial void OnTracksChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Descr
        {
            get
            {
                return _Descr;
            }
            set
            {
                if (_Descr != value)
                {
                    OnDescrChanging(value);
                    ReportPropertyChanging("Descr");
                    // Descr, like Tracks, is nullable in the model. Setting it from "x" to null
                    // runs the full sequence and stores null.
                    _Descr = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Descr");
                    OnDescrChanged();
                }
            }
        }
        private global::System.String _Descr;
        partial void OnDescrChanging(global::System.String value);
        partial void OnDescrChanged();

        #endregion

    
        #region NavigationProperties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileIEventsConferenceTrackListToMobileTracks", "MobileIEvents")]
        public MobileIEvents ConferenceTrackList
        {
            get
            {
                // MobileTracks has two separate single-valued links: ConferenceTrackList to
                // MobileIEvents and Track to MobileMeetingSession. Each uses its own relationship
                // name, so setting one never changes the other. This getter returns the related
                // MobileIEvents, or null.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsConferenceTrackListToMobileTracks", "MobileIEvents").Value;
            }
            // Setting the value points the track at a different MobileIEvents, or clears the link
            // when null is given.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsConferenceTrackListToMobileTracks", "MobileIEvents").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [DataMember()]
        public EntityReference<MobileIEvents> ConferenceTrackListReference
        {
            get
            {
                // Gives the EntityReference for the MobileIEvents link, for access to Load,
                // IsLoaded and EntityKey.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsConferenceTrackListToMobileTracks", "MobileIEvents");
            }
            set
            {
                // A null value is dropped without effect; only an actual reference object is
                // initialised into the RelationshipManager.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsConferenceTrackListToMobileTracks", "MobileIEvents", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileMeetingSessionTrackToMobileTracks", "MobileMeetingSession")]
        public MobileMeetingSession Track
        {
            get
            {
                // Uses the same mechanism for the MobileMeetingSession link. The full name is the
                // attribute's namespace joined to the relationship name, and GetRelatedReference
                // resolves it from these strings at run time.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSessionTrackToMobileTracks", "MobileMeetingSession").Value;
            }
            // Writing here changes only the MobileMeetingSession link; ConferenceTrackList keeps
            // its value.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSessionTrackToMobileTracks", "MobileMeetingSession").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [DataMember()]
        public EntityReference<MobileMeetingSession> TrackReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSessionTrackToMobileTracks", "MobileMeetingSession");
            }
            set
            {
                // As with the other reference setters, null leaves the current EntityReference in
                // place.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSessionTrackToMobileTracks", "MobileMeetingSession", value);
                }
            }
        }

        #endregion

    }
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileValidateUserCredentialsInput")]
    [DataContract(IsReference=true)]
    [Serializable()]
    public partial class MobileValidateUserCredentialsInput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileValidateUserCredentialsInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="UserName">Initial value of the UserName property.</param>
        /// <param name="Password">Initial value of the Password property.</param>
        public static MobileValidateUserCredentialsInput CreateMobileValidateUserCredentialsInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.String UserName, global::System.String Password)
        {
            // Fills the key, navigation key, user name and password through their setters. This
            // class declares no navigation properties, so the instance carries scalar values only.
            MobileValidateUserCredentialsInput mobileValidateUserCredentialsInput = new MobileValidateUserCredentialsInput();
            mobileValidateUserCredentialsInput.InternalKey = InternalKey;
            mobileValidateUserCredentialsInput.NavigationKey = NavigationKey;
            mobileValidateUserCredentialsInput.UserName = UserName;
            mobileValidateUserCredentialsInput.Password = Password;
            return mobileValidateUserCredentialsInput;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    // NavigationKey is nullable in every class here. It is not part of the entity
                    // key and is stored like any other optional string.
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
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String UserName
        {
            get
            {
                return _UserName;
            }
            set
            {
                if (_UserName != value)
                {
                    OnUserNameChanging(value);
                    ReportPropertyChanging("UserName");
                    // UserName is nullable in the model and is stored exactly as passed; nothing
                    // at this level trims or checks it.
                    _UserName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("UserName");
                    OnUserNameChanged();
                }
            }
        }
        private global::System.String _UserName;
        partial void OnUserNameChanging(global::System.String value);
        partial void OnUserNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Password
        {
            get
            {
                return _Password;
            }
            set
            {
                if (_Password != value)
                {
                    OnPasswordChanging(value);
                    ReportPropertyChanging("Password");
                    // Password goes through the same nullable SetValidValue path, so null or any
                    // string is accepted and reported under the name "Password".
                    _Password = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Password");
                    OnPasswordChanged();
                }
            }
        }
        private global::System.String _Password;
        partial void OnPasswordChanging(global::System.String value);
        partial void OnPasswordChanged();

        #endregion

    
    }
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileValidateUserCredentialsOutput")]
    [DataContract(IsReference=true)]
    [Serializable()]
    public partial class MobileValidateUserCredentialsOutput : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileValidateUserCredentialsOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="IsValidUser">Initial value of the IsValidUser property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileValidateUserCredentialsOutput CreateMobileValidateUserCredentialsOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean IsValidUser, global::System.Boolean operationResult)
        {
            // IsValidUser and operationResult arrive as plain Booleans and convert implicitly to
            // Nullable<bool>. An instance from this factory therefore holds true or false in both;
            // null is only reached by assigning it to the property later.
            MobileValidateUserCredentialsOutput mobileValidateUserCredentialsOutput = new MobileValidateUserCredentialsOutput();
            mobileValidateUserCredentialsOutput.InternalKey = InternalKey;
            mobileValidateUserCredentialsOutput.NavigationKey = NavigationKey;
            // Example: with IsValidUser false, the fresh field is null and null != false is true,
            // so the setter runs and stores false.
            mobileValidateUserCredentialsOutput.IsValidUser = IsValidUser;
            mobileValidateUserCredentialsOutput.operationResult = operationResult;
            return mobileValidateUserCredentialsOutput;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The output entity uses the same non-nullable key path as the other classes,
                    // so its InternalKey rules match theirs.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> IsValidUser
        {
            get
            {
                return _IsValidUser;
            }
            set
            {
                // Nullable comparison is lifted: null against null counts as equal, and null
                // against false or true counts as different. Moving from unset to false is
                // reported, while writing null over null is skipped.
                if (_IsValidUser != value)
                {
                    OnIsValidUserChanging(value);
                    ReportPropertyChanging("IsValidUser");
                    // The one-argument SetValidValue overload used for nullable value types does
                    // no null check and returns the value as given.
                    _IsValidUser = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("IsValidUser");
                    OnIsValidUserChanged();
                }
            }
        }
        /// <summary>
        /// Starts null, meaning IsValidUser is unset until the factory or a caller assigns it.
        /// </summary>
        private Nullable<global::System.Boolean> _IsValidUser;
        partial void OnIsValidUserChanging(Nullable<global::System.Boolean> value);
        partial void OnIsValidUserChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    OnoperationResultChanging(value);
                    ReportPropertyChanging("operationResult");
                    // Both report strings keep the lowercase spelling of the property,
                    // operationResult, to match the declared name.
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        /// <summary>
        /// Starts null like IsValidUser; the factory always replaces it with a Boolean.
        /// </summary>
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

    
        #region NavigationProperties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("Entry")]
        [XmlArrayItem(ElementName = "MobileBaseProfile",  Type = typeof(MobileBaseProfile))]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileValidateUserCredentialsOutputEntryToMobileBaseProfile", "MobileBaseProfile")]
        public EntityCollection<MobileBaseProfile> Entry
        {
            get
            {
                // Entry is a one-to-many link. The getter returns the live EntityCollection of
                // MobileBaseProfile entities, which is empty rather than null when none are
                // related, and Add or Remove on it changes the relationship. Unlike the
                // single-valued links in this document, it is not XmlIgnored: XmlArray and
                // XmlArrayItem make XML serialization write an Entry element holding
                // MobileBaseProfile elements.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileBaseProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileValidateUserCredentialsOutputEntryToMobileBaseProfile", "MobileBaseProfile");
            }
            set
            {
                // Null is ignored. A non-null collection is attached to the RelationshipManager
                // through InitializeRelatedCollection under the same relationship and role names
                // the getter uses.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileBaseProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileValidateUserCredentialsOutputEntryToMobileBaseProfile", "MobileBaseProfile", value);
                }
            }
        }

        #endregion

    }
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileXbtContact")]
    [DataContract(IsReference=true)]
    [Serializable()]
    public partial class MobileXbtContact : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileXbtContact object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="EMail">Initial value of the EMail property.</param>
        /// <param name="ID">Initial value of the ID property.</param>
        /// <param name="Fax">Initial value of the Fax property.</param>
        /// <param name="Name">Initial value of the Name property.</param>
        /// <param name="Phone">Initial value of the Phone property.</param>
        /// <param name="Type">Initial value of the Type property.</param>
        public static MobileXbtContact CreateMobileXbtContact(global::System.String InternalKey, global::System.String NavigationKey, global::System.String EMail, global::System.Int64 ID, global::System.String Fax, global::System.String Name, global::System.String Phone, global::System.String Type)
        {
            // Takes eight values, the most of any factory here, and sets them through the setters
            // in parameter order: InternalKey and NavigationKey first, then EMail, ID, Fax, Name,
            // Phone and Type.
            MobileXbtContact mobileXbtContact = new MobileXbtContact();
            mobileXbtContact.InternalKey = InternalKey;
            mobileXbtContact.NavigationKey = NavigationKey;
            mobileXbtContact.EMail = EMail;
            // ID is passed as a non-nullable Int64 but stored in a Nullable<long>. For example, an
            // argument of 42 meets a fresh null field; null != 42 is true, so 42 is stored with
            // HasValue set.
            mobileXbtContact.ID = ID;
            mobileXbtContact.Fax = Fax;
            mobileXbtContact.Name = Name;
            mobileXbtContact.Phone = Phone;
            mobileXbtContact.Type = Type;
            return mobileXbtContact;
        }

        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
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
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The key path matches the other entities: a null-to-null assignment is
                    // skipped, and a set key replaced with null throws.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        private global::System.String _InternalKey;
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String EMail
        {
            get
            {
                return _EMail;
            }
            set
            {
                if (_EMail != value)
                {
                    OnEMailChanging(value);
                    ReportPropertyChanging("EMail");
                    // EMail, Fax, Name, Phone and Type are nullable strings stored without format
                    // checks; only the change guard and the nullable SetValidValue path apply.
                    _EMail = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EMail");
                    OnEMailChanged();
                }
            }
        }
        private global::System.String _EMail;
        partial void OnEMailChanging(global::System.String value);
        partial void OnEMailChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int64> ID
        {
            get
            {
                return _ID;
            }
            set
            {
                // For ID the guard uses lifted long comparison, so 0 and null are distinct.
                // Changing null to 0 is reported; writing 5 over 5 is not.
                if (_ID != value)
                {
                    OnIDChanging(value);
                    ReportPropertyChanging("ID");
                    // The nullable overload accepts any long value, negative numbers included,
                    // with no range check.
                    _ID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ID");
                    OnIDChanged();
                }
            }
        }
        /// <summary>
        /// Null until set. Once the factory has run, only a direct null assignment returns it to
        /// that state.
        /// </summary>
        private Nullable<global::System.Int64> _ID;
        partial void OnIDChanging(Nullable<global::System.Int64> value);
        partial void OnIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Fax
        {
            get
            {
                return _Fax;
            }
            set
            {
                if (_Fax != value)
                {
                    OnFaxChanging(value);
                    ReportPropertyChanging("Fax");
                    _Fax = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Fax");
                    OnFaxChanged();
                }
            }
        }
        private global::System.String _Fax;
        partial void OnFaxChanging(global::System.String value);
        partial void OnFaxChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Name
        {
            get
            {
                return _Name;
            }
            set
            {
                if (_Name != value)
                {
                    OnNameChanging(value);
                    ReportPropertyChanging("Name");
                    _Name = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                    OnNameChanged();
                }
            }
        }
        private global::System.String _Name;
        partial void OnNameChanging(global::System.String value);
        partial void OnNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String Phone
        {
            get
            {
                return _Phone;
            }
            set
            {
                if (_Phone != value)
                {
                    // Phone follows the optional-string path: the hook sees the proposed text,
                    // then the two reports bracket the stored change.
                    OnPhoneChanging(value);
                    ReportPropertyChanging("Phone");
                    _Phone = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Phone");
                    OnPhoneChanged();
                }
            }
        }
        private global::System.String _Phone;
        partial void OnPhoneChanging(global::System.String value);
        partial void OnPhoneChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [DataMember()]
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    _Type = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Type");
                    OnTypeChanged();
                }
            }
        }
        private global::System.String _Type;
        partial void OnTypeChanging(global::System.String value);
        partial void OnTypeChanged();

        #endregion

    
        #region NavigationProperties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetExhibitorDataClassContactsToMobileXbtContact", "MobileGetExhibitorDataClass")]
        public MobileGetExhibitorDataClass Contacts
        {
            get
            {
                // A contact can be linked to two parents at once: a MobileGetExhibitorDataClass
                // through Contacts and a MobileGetExhibitorDetailOutput through XBTContacts. Both
                // are single-valued references, and this getter returns the related
                // MobileGetExhibitorDataClass, or null.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetExhibitorDataClass>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDataClassContactsToMobileXbtContact", "MobileGetExhibitorDataClass").Value;
            }
            // Assigning sets or replaces the MobileGetExhibitorDataClass link, and null clears it.
            // Because of XmlIgnore, the link is left out of XML output even when it is set.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetExhibitorDataClass>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDataClassContactsToMobileXbtContact", "MobileGetExhibitorDataClass").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [DataMember()]
        public EntityReference<MobileGetExhibitorDataClass> ContactsReference
        {
            get
            {
                // Returns the underlying EntityReference, so the related
                // MobileGetExhibitorDataClass can be loaded or its key read on demand.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetExhibitorDataClass>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDataClassContactsToMobileXbtContact", "MobileGetExhibitorDataClass");
            }
            set
            {
                // Null leaves the current reference untouched; a non-null reference is bound
                // through InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetExhibitorDataClass>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDataClassContactsToMobileXbtContact", "MobileGetExhibitorDataClass", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetExhibitorDetailOutputXBTContactsToMobileXbtContact", "MobileGetExhibitorDetailOutput")]
        public MobileGetExhibitorDetailOutput XBTContacts
        {
            get
            {
                // Reads the MobileGetExhibitorDetailOutput link, which is independent of Contacts.
                // Its relationship name differs from the one Contacts uses, and swapping the two
                // strings would read the wrong link.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetExhibitorDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDetailOutputXBTContactsToMobileXbtContact", "MobileGetExhibitorDetailOutput").Value;
            }
            // Writing here replaces or clears only the MobileGetExhibitorDetailOutput link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetExhibitorDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDetailOutputXBTContactsToMobileXbtContact", "MobileGetExhibitorDetailOutput").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [System.ComponentModel.Browsable(false)]
        [DataMember()]
        public EntityReference<MobileGetExhibitorDetailOutput> XBTContactsReference
        {
            get
            {
                // EntityReference for the XBTContacts link. Like the other Reference properties,
                // it is hidden from designers by Browsable(false) but remains a DataMember.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetExhibitorDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDetailOutputXBTContactsToMobileXbtContact", "MobileGetExhibitorDetailOutput");
            }
            set
            {
                // As elsewhere, assigning null does nothing, and a non-null value goes to
                // InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetExhibitorDetailOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDetailOutputXBTContactsToMobileXbtContact", "MobileGetExhibitorDetailOutput", value);
                }
            }
        }

        #endregion

    }
    

    #region Complex Types
    
    #endregion
    
}

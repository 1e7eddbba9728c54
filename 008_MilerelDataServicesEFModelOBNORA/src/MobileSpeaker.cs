/*
 * Represents one speaker row as an Entity Framework entity object. It holds twelve scalar values,
 * three single-valued links (to a MobileIEvents, a MobileMeetingSession and a MobileSession) and
 * one collection link to MobileSessionDetails. Scalars live in private fields, and every setter
 * follows the same sequence: skip an equal value, call the changing hook, report the pending
 * change, validate and store, report the completed change, then call the changed hook. The
 * navigation properties hold no state of their own and read or write through the
 * IEntityWithRelationships relationship manager, using a fixed relationship name and target role.
 * CreateMobileSpeaker builds a detached instance by sending every argument through these setters.
 */
using System;
using System.ComponentModel;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileSpeaker")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public partial class MobileSpeaker : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new MobileSpeaker object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="Name">Initial value of the Name property.</param>
        /// <param name="JobTitle">Initial value of the JobTitle property.</param>
        /// <param name="Employer">Initial value of the Employer property.</param>
        /// <param name="ImageURL">Initial value of the ImageURL property.</param>
        /// <param name="EmailAddress">Initial value of the EmailAddress property.</param>
        /// <param name="URL">Initial value of the URL property.</param>
        /// <param name="FirstName">Initial value of the FirstName property.</param>
        /// <param name="LastName">Initial value of the LastName property.</param>
        public static MobileSpeaker CreateMobileSpeaker(string InternalKey, string NavigationKey, string MasterCustomerID, int SubCustomerID, string Name, string JobTitle, string Employer, string ImageURL, string EmailAddress, string URL, string FirstName, string LastName)
        {
            // The new instance starts with every field null, and each line below goes through its
            // property setter, so hooks and change reports run even here. A setter does nothing
            // when the value equals the field, so a null string argument leaves that field null
            // and fires no hook. That includes InternalKey, whose null check is then never
            // reached.
            MobileSpeaker mobileSpeaker = new MobileSpeaker();
            mobileSpeaker.InternalKey = InternalKey;
            mobileSpeaker.NavigationKey = NavigationKey;
            mobileSpeaker.MasterCustomerID = MasterCustomerID;
            // The int argument converts implicitly to int?, so this factory never stores null
            // here. For example, 0 differs from the starting null, so the setter runs fully and
            // stores 0.
            mobileSpeaker.SubCustomerID = SubCustomerID;
            mobileSpeaker.Name = Name;
            mobileSpeaker.JobTitle = JobTitle;
            mobileSpeaker.Employer = Employer;
            mobileSpeaker.ImageURL = ImageURL;
            mobileSpeaker.EmailAddress = EmailAddress;
            mobileSpeaker.URL = URL;
            mobileSpeaker.FirstName = FirstName;
            mobileSpeaker.LastName = LastName;
            // Nothing here adds the object to an ObjectContext, so it is returned detached and is
            // only persisted once a caller adds or attaches it.
            return mobileSpeaker;
        }

        #endregion
        #region Primitive Properties
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public string InternalKey
        {
            get
            {
                // Returns the stored field as is; reading a scalar involves neither the change
                // tracker nor the relationship manager.
                return _InternalKey;
            }
            set
            {
                // String != compares text, not references. Assigning "k1" over an equal "k1" skips
                // the whole block and reports no change, and null over null is skipped the same
                // way.
                if (_InternalKey != value)
                {
                    // The changing hook runs before anything is reported or written, so an
                    // exception thrown from it leaves the entity untouched.
                    OnInternalKeyChanging(value);
                    // Reporting before the write lets the Entity Framework change tracker capture
                    // the old value while it is still in the field. If this call and the
                    // assignment below swapped places, the tracker would see the new value as the
                    // original one.
                    ReportPropertyChanging("InternalKey");
                    // Passing false declares the key non-nullable, so SetValidValue throws a
                    // ConstraintException when value is null. Because the comparison above runs
                    // first, this only happens when a non-null key is being replaced by null, and
                    // the old key then stays in the field.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Runs only after the field holds the new value, so listeners reading
                    // InternalKey see the update; the tracker records the property as modified at
                    // this point.
                    ReportPropertyChanged("InternalKey");
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key, which the model declares non-nullable; the setter
        /// enforces that only when a value is replaced, as described above.
        /// </summary>
        private string _InternalKey;
        /// <summary>
        /// Hook declarations that another part of this partial class may implement to observe or
        /// reject a change; when no body exists for one, C# drops the declaration and every call to
        /// it.
        /// </summary>
        partial void OnInternalKeyChanging(string value);
        partial void OnInternalKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string NavigationKey
        {
            get
            {
                return _NavigationKey;
            }
            set
            {
                // Same pattern as the key, but NavigationKey is nullable, so any value is
                // accepted; for example, null over "a" differs, runs the block and is stored.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // With true the validator accepts null and passes the string through
                    // unchanged.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                    OnNavigationKeyChanged();
                }
            }
        }
        private string _NavigationKey;
        partial void OnNavigationKeyChanging(string value);
        partial void OnNavigationKeyChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string MasterCustomerID
        {
            get
            {
                return _MasterCustomerID;
            }
            set
            {
                // The comparison is case-sensitive, so changing "C1" to "c1" counts as a change
                // and is reported.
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
        private string _MasterCustomerID;
        partial void OnMasterCustomerIDChanging(string value);
        partial void OnMasterCustomerIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Nullable<int> SubCustomerID
        {
            get
            {
                return _SubCustomerID;
            }
            set
            {
                // Lifted != on int? treats two nulls as equal and null against any number as
                // different: null to 7 runs the block, while 7 to 7 does not.
                if (_SubCustomerID != value)
                {
                    OnSubCustomerIDChanging(value);
                    ReportPropertyChanging("SubCustomerID");
                    // This SetValidValue overload takes no nullability flag and returns the int?
                    // as given, so null is allowed, matching IsNullable=true.
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                    OnSubCustomerIDChanged();
                }
            }
        }
        /// <summary>
        /// Stays null on a plain new MobileSpeaker(), while CreateMobileSpeaker always replaces it
        /// with a number.
        /// </summary>
        private global::System.Nullable<int> _SubCustomerID;
        partial void OnSubCustomerIDChanging(global::System.Nullable<int> value);
        partial void OnSubCustomerIDChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string Name
        {
            get
            {
                return _Name;
            }
            set
            {
                // Name is stored independently of FirstName and LastName; no setter here derives
                // one from the others or keeps them consistent.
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
        private string _Name;
        partial void OnNameChanging(string value);
        partial void OnNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string JobTitle
        {
            get
            {
                return _JobTitle;
            }
            set
            {
                // Only a value that differs from the current JobTitle reaches the hooks and change
                // reports below.
                if (_JobTitle != value)
                {
                    OnJobTitleChanging(value);
                    ReportPropertyChanging("JobTitle");
                    _JobTitle = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("JobTitle");
                    OnJobTitleChanged();
                }
            }
        }
        private string _JobTitle;
        partial void OnJobTitleChanging(string value);
        partial void OnJobTitleChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string Employer
        {
            get
            {
                return _Employer;
            }
            set
            {
                // An empty string differs from null, so replacing null with "" is a real change
                // and is reported.
                if (_Employer != value)
                {
                    OnEmployerChanging(value);
                    ReportPropertyChanging("Employer");
                    _Employer = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Employer");
                    OnEmployerChanged();
                }
            }
        }
        private string _Employer;
        partial void OnEmployerChanging(string value);
        partial void OnEmployerChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string ImageURL
        {
            get
            {
                return _ImageURL;
            }
            set
            {
                // No format check happens on set, so any string, including an empty one, is stored
                // as ImageURL.
                if (_ImageURL != value)
                {
                    OnImageURLChanging(value);
                    ReportPropertyChanging("ImageURL");
                    _ImageURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ImageURL");
                    OnImageURLChanged();
                }
            }
        }
        private string _ImageURL;
        partial void OnImageURLChanging(string value);
        partial void OnImageURLChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string EmailAddress
        {
            get
            {
                return _EmailAddress;
            }
            set
            {
                // EmailAddress gets no format validation here; a value differing only in letter
                // case still counts as a change.
                if (_EmailAddress != value)
                {
                    OnEmailAddressChanging(value);
                    ReportPropertyChanging("EmailAddress");
                    _EmailAddress = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("EmailAddress");
                    OnEmailAddressChanged();
                }
            }
        }
        private string _EmailAddress;
        partial void OnEmailAddressChanging(string value);
        partial void OnEmailAddressChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string URL
        {
            get
            {
                return _URL;
            }
            set
            {
                // As with the other nullable strings, null is accepted and an equal value is
                // skipped.
                if (_URL != value)
                {
                    OnURLChanging(value);
                    ReportPropertyChanging("URL");
                    _URL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("URL");
                    OnURLChanged();
                }
            }
        }
        private string _URL;
        partial void OnURLChanging(string value);
        partial void OnURLChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string FirstName
        {
            get
            {
                return _FirstName;
            }
            set
            {
                if (_FirstName != value)
                {
                    OnFirstNameChanging(value);
                    ReportPropertyChanging("FirstName");
                    // Stored only after the changing hook and the pending-change report have both
                    // run without throwing.
                    _FirstName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("FirstName");
                    OnFirstNameChanged();
                }
            }
        }
        private string _FirstName;
        partial void OnFirstNameChanging(string value);
        partial void OnFirstNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string LastName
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
                    // Stored only after the changing hook and the pending-change report have both
                    // run without throwing.
                    _LastName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LastName");
                    OnLastNameChanged();
                }
            }
        }
        private string _LastName;
        partial void OnLastNameChanging(string value);
        partial void OnLastNameChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileIEventsSpeakersListToMobileSpeaker", "MobileIEvents")]
        [DataMemberAttribute()]
        public MobileIEvents SpeakersList
        {
            get
            {
                // GetRelatedReference finds or creates the EntityReference for this relationship
                // and target role. Value is the single MobileIEvents on the other end, or null
                // when the reference holds none. The lookup is by the full relationship name, so
                // this string must stay in step with the navigation attribute above.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsSpeakersListToMobileSpeaker", "MobileIEvents").Value;
            }
            // Assigning another MobileIEvents replaces any current one on this single-valued end;
            // assigning null removes the link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsSpeakersListToMobileSpeaker", "MobileIEvents").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileIEvents> SpeakersListReference
        {
            get
            {
                // Returns the reference object itself rather than its Value, giving callers
                // members such as Load and EntityKey, for example to load the related
                // MobileIEvents on demand.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsSpeakersListToMobileSpeaker", "MobileIEvents");
            }
            set
            {
                // A null assignment is ignored, so this property cannot clear the link;
                // SpeakersList = null does that. A non-null value is handed to
                // InitializeRelatedReference, which wires a reference created elsewhere, such as
                // by a deserializer, to this entity.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileIEventsSpeakersListToMobileSpeaker", "MobileIEvents", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileMeetingSessionSpeakersToMobileSpeaker", "MobileMeetingSession")]
        [DataMemberAttribute()]
        public MobileMeetingSession Speakers
        {
            get
            {
                // Yields one MobileMeetingSession, the entity on the other end of this
                // relationship, or null when none is held.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSessionSpeakersToMobileSpeaker", "MobileMeetingSession").Value;
            }
            // Setting null removes the link to the meeting session; setting a session replaces any
            // previous one.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSessionSpeakersToMobileSpeaker", "MobileMeetingSession").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileMeetingSession> SpeakersReference
        {
            get
            {
                // Returns the same relationship end that Speakers reads through, so a change made
                // via either property is seen by the other.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSessionSpeakersToMobileSpeaker", "MobileMeetingSession");
            }
            set
            {
                // Null is ignored here as well, leaving the current link in place.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileMeetingSessionSpeakersToMobileSpeaker", "MobileMeetingSession", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileSessionSpeakerListToMobileSpeaker", "MobileSession")]
        [DataMemberAttribute()]
        public MobileSession SpeakerList
        {
            get
            {
                // Yields the single MobileSession on the other end of this relationship, or null
                // when none is held.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSessionSpeakerListToMobileSpeaker", "MobileSession").Value;
            }
            // Replaces or, with null, removes the link to a MobileSession.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSessionSpeakerListToMobileSpeaker", "MobileSession").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileSession> SpeakerListReference
        {
            get
            {
                // Exposes the underlying reference, for example to read its EntityKey without
                // loading the session.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSessionSpeakerListToMobileSpeaker", "MobileSession");
            }
            set
            {
                // Only a non-null reference is wired in; null leaves the existing reference
                // untouched.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileSession>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSessionSpeakerListToMobileSpeaker", "MobileSession", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArrayItemAttribute(ElementName="MobileSessionDetails", Type=typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSessionDetails))]
        [XmlArrayAttribute("SessionList")]
        [SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileSpeakerSessionListToMobileSessionDetails", "MobileSessionDetails")]
        [DataMemberAttribute()]
        public EntityCollection<MobileSessionDetails> SessionList
        {
            // Unlike the single-valued links, this collection is not skipped by XML serialization:
            // it is written as a SessionList element containing one MobileSessionDetails element
            // per item.
            get
            {
                // GetRelatedCollection finds or creates the collection for this relationship, so
                // the getter returns a collection object even when no MobileSessionDetails are
                // related. An empty collection can also mean the related rows have not been loaded
                // yet.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileSessionDetails>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSpeakerSessionListToMobileSessionDetails", "MobileSessionDetails");
            }
            set
            {
                // A null value is ignored. A non-null one is handed to
                // InitializeRelatedCollection, which wires a collection built elsewhere, such as
                // by a deserializer, to this entity.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileSessionDetails>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileSpeakerSessionListToMobileSessionDetails", "MobileSessionDetails", value);
                }
            }
        }

        #endregion
    }
}

/*
 * Defines the Entity Framework entity for a speaker and how it stores, tracks and links its data.
 * A static factory fills the twelve scalar properties through their setters. Each setter skips
 * equal values and otherwise reports the change before and after writing its backing field. Only
 * InternalKey is the entity key and rejects null; the other scalars accept null. Three
 * single-valued navigation properties and one collection, SessionList, read and write their
 * related entities through the inherited RelationshipManager, using association and role names
 * that must match the model metadata exactly.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    using System;
    using System.ComponentModel;
    using System.Data.Objects.DataClasses;
    using System.Data.EntityClient;
    using System.Runtime.Serialization;
    using System.Windows;
    using System.Xml.Serialization;
    using Milerel.DataServices.Common.Interfaces;

    #region Entity Collections
        #endregion
    #region Entities

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [Serializable()]
        [DataContractAttribute(IsReference=true)]
        [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileSpeaker")]
        public class MobileSpeaker : BusinessEntity
        {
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
            public static MobileSpeaker CreateMobileSpeaker(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerID, global::System.Int32 SubCustomerID, global::System.String Name, global::System.String JobTitle, global::System.String Employer, global::System.String ImageURL, global::System.String EmailAddress, global::System.String URL, global::System.String FirstName, global::System.String LastName)
            {
                // Builds the entity by assigning each argument through its public setter rather
                // than its backing field, so every value passes the same change reporting and
                // SetValidValue checks as later edits. A null InternalKey therefore fails here,
                // before any other property is set. The new object has no related entities, so all
                // navigation properties start empty.
                MobileSpeaker mobileSpeaker = new MobileSpeaker();
                mobileSpeaker.InternalKey = InternalKey;
                mobileSpeaker.NavigationKey = NavigationKey;
                mobileSpeaker.MasterCustomerID = MasterCustomerID;
                // The Int32 argument converts implicitly to the Nullable<Int32> property, so the
                // factory always produces a non-null SubCustomerID; only a later direct assignment
                // can set it to null.
                mobileSpeaker.SubCustomerID = SubCustomerID;
                mobileSpeaker.Name = Name;
                mobileSpeaker.JobTitle = JobTitle;
                mobileSpeaker.Employer = Employer;
                mobileSpeaker.ImageURL = ImageURL;
                mobileSpeaker.EmailAddress = EmailAddress;
                mobileSpeaker.URL = URL;
                mobileSpeaker.FirstName = FirstName;
                mobileSpeaker.LastName = LastName;
                return mobileSpeaker;
            }

            #region Primitive Properties
            
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
            [DataMemberAttribute()]
            public global::System.String InternalKey
            {
                get
                {
                    return _InternalKey;
                }
                set
                {
                    // String != compares by value, so assigning an equal string, or null over
                    // null, does nothing: no notifications fire and the entity is not marked as
                    // changed. The same guard appears in every scalar setter below.
                    if (_InternalKey != value)
                    {
                        // The changing call must come before the field is overwritten so change
                        // tracking can capture the old value. Entity Framework throws if the
                        // changed notification arrives without a matching changing call, so these
                        // three lines must stay in this order.
                        this.ReportPropertyChanging("InternalKey");
                        // With isNullable false, SetValidValue throws a ConstraintException for
                        // null. This matches the EntityKeyProperty=true, IsNullable=false
                        // attribute above, so the key can never hold null.
                        _InternalKey = StructuralObject.SetValidValue(value, false);
                        this.ReportPropertyChanged("InternalKey");
                    }
                }
            }
            /// <summary>
            /// Holds the entity key; it stays null until the factory or a caller assigns it.
            /// </summary>
            private global::System.String _InternalKey;
                    
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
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
                        // Passing true lets null through unchanged, as the IsNullable=true
                        // attribute declares; non-null strings are stored as given, with no
                        // trimming or length check here.
                        _NavigationKey = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("NavigationKey");
                    }
                }
            }
            private global::System.String _NavigationKey;
                    
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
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
                        _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("MasterCustomerID");
                    }
                }
            }
            private global::System.String _MasterCustomerID;
                    
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public Nullable<global::System.Int32> SubCustomerID
            {
                get
                {
                    return _SubCustomerID;
                }
                set
                {
                    // The lifted != on Nullable<int> treats null as a distinct value: null to 5
                    // and 5 to 7 both report a change, while null to null or 5 to 5 does not.
                    if (_SubCustomerID != value)
                    {
                        this.ReportPropertyChanging("SubCustomerID");
                        // This SetValidValue overload takes the nullable integer without an
                        // isNullable flag and stores it as given, null included.
                        _SubCustomerID = StructuralObject.SetValidValue(value);
                        this.ReportPropertyChanged("SubCustomerID");
                    }
                }
            }
            private Nullable<global::System.Int32> _SubCustomerID;
                    
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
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
                        this.ReportPropertyChanging("Name");
                        // Name is stored independently of FirstName and LastName; setting any one
                        // of the three leaves the others untouched.
                        _Name = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("Name");
                    }
                }
            }
            private global::System.String _Name;
                    
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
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
                        this.ReportPropertyChanging("JobTitle");
                        _JobTitle = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("JobTitle");
                    }
                }
            }
            private global::System.String _JobTitle;
                    
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public global::System.String Employer
            {
                get
                {
                    return _Employer;
                }
                set
                {
                    if (_Employer != value)
                    {
                        this.ReportPropertyChanging("Employer");
                        _Employer = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("Employer");
                    }
                }
            }
            private global::System.String _Employer;
                    
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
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
                        this.ReportPropertyChanging("ImageURL");
                        // The value is stored as an ordinary nullable string; nothing here checks
                        // that it is a well-formed address.
                        _ImageURL = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("ImageURL");
                    }
                }
            }
            private global::System.String _ImageURL;
                    
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public global::System.String EmailAddress
            {
                get
                {
                    return _EmailAddress;
                }
                set
                {
                    if (_EmailAddress != value)
                    {
                        this.ReportPropertyChanging("EmailAddress");
                        // No format check is made on the address; any string, empty or null, is
                        // accepted.
                        _EmailAddress = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("EmailAddress");
                    }
                }
            }
            private global::System.String _EmailAddress;
                    
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public global::System.String URL
            {
                get
                {
                    return _URL;
                }
                set
                {
                    if (_URL != value)
                    {
                        this.ReportPropertyChanging("URL");
                        _URL = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("URL");
                    }
                }
            }
            private global::System.String _URL;
                    
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
            public global::System.String FirstName
            {
                get
                {
                    return _FirstName;
                }
                set
                {
                    if (_FirstName != value)
                    {
                        this.ReportPropertyChanging("FirstName");
                        // FirstName is a separate column from Name, so changing it does not
                        // rebuild Name.
                        _FirstName = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("FirstName");
                    }
                }
            }
            private global::System.String _FirstName;
                    
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
            [DataMemberAttribute()]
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
                        this.ReportPropertyChanging("LastName");
                        _LastName = StructuralObject.SetValidValue(value, true);
                        this.ReportPropertyChanged("LastName");
                    }
                }
            }
            private global::System.String _LastName;
            #endregion

            #region Navigation Properties
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [XmlIgnore()]
            [SoapIgnore()]
            [DataMemberAttribute()]
            [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileIEventsSpeakersListToMobileSpeaker", "MobileIEvents")]
            public MobileIEvents SpeakersList
            {
                get
                {
                    // Asks the RelationshipManager for the reference end of the
                    // MobileIEventsSpeakersListToMobileSpeaker association, whose target role is
                    // MobileIEvents, and returns its Value. The result is null when no related
                    // entity exists or it has not been loaded; reading it does not load anything.
                    // The fully qualified association name must match the one in the attribute and
                    // the model, or the lookup throws at run time.
                    return ((IEntityWithRelationships)this).RelationshipManager.
                            GetRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsSpeakersListToMobileSpeaker", "MobileIEvents").Value;
                }
                // Assigning Value through the same reference adds or replaces the relationship,
                // and assigning null removes it. Entity Framework also updates the other end of
                // the association.
                set
                {
                    ((IEntityWithRelationships)this).RelationshipManager.
                            GetRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsSpeakersListToMobileSpeaker", "MobileIEvents").Value = value;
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
                    // Returns the EntityReference object itself rather than its Value. Callers can
                    // use it to check IsLoaded or call Load, and DataContract serialization uses
                    // it to carry the relationship.
                    return ((IEntityWithRelationships)this).RelationshipManager
                            .GetRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsSpeakersListToMobileSpeaker", "MobileIEvents");
                }
                set
                {
                    // A null assignment is ignored, leaving the existing reference in place. A
                    // non-null one is handed to InitializeRelatedReference, which installs the
                    // given EntityReference as this entity's end of the association, as happens
                    // when a serialized entity is rebuilt.
                    if ((value != null))
                    {
                        ((IEntityWithRelationships)this).RelationshipManager
                            .InitializeRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsSpeakersListToMobileSpeaker", "MobileIEvents", value);
                    }
                }
            }
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [XmlIgnore()]
            [SoapIgnore()]
            [DataMemberAttribute()]
            [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileMeetingSessionSpeakersToMobileSpeaker", "MobileMeetingSession")]
            public MobileMeetingSession Speakers
            {
                get
                {
                    // Same pattern over the MobileMeetingSessionSpeakersToMobileSpeaker
                    // association. Despite its plural name, Speakers holds at most one
                    // MobileMeetingSession, or null when none is related or loaded.
                    return ((IEntityWithRelationships)this).RelationshipManager.
                            GetRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSessionSpeakersToMobileSpeaker", "MobileMeetingSession").Value;
                }
                set
                {
                    ((IEntityWithRelationships)this).RelationshipManager.
                            GetRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSessionSpeakersToMobileSpeaker", "MobileMeetingSession").Value = value;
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
                    return ((IEntityWithRelationships)this).RelationshipManager
                            .GetRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSessionSpeakersToMobileSpeaker", "MobileMeetingSession");
                }
                set
                {
                    // Ignores null and otherwise installs the supplied reference for the
                    // MobileMeetingSession association.
                    if ((value != null))
                    {
                        ((IEntityWithRelationships)this).RelationshipManager
                            .InitializeRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSessionSpeakersToMobileSpeaker", "MobileMeetingSession", value);
                    }
                }
            }
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [XmlIgnore()]
            [SoapIgnore()]
            [DataMemberAttribute()]
            [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileSessionSpeakerListToMobileSpeaker", "MobileSession")]
            public MobileSession SpeakerList
            {
                get
                {
                    // Reads the single MobileSession related through
                    // MobileSessionSpeakerListToMobileSpeaker; it is null when nothing is related
                    // or loaded.
                    return ((IEntityWithRelationships)this).RelationshipManager.
                            GetRelatedReference<MobileSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileSessionSpeakerListToMobileSpeaker", "MobileSession").Value;
                }
                set
                {
                    ((IEntityWithRelationships)this).RelationshipManager.
                            GetRelatedReference<MobileSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileSessionSpeakerListToMobileSpeaker", "MobileSession").Value = value;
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
                    return ((IEntityWithRelationships)this).RelationshipManager
                            .GetRelatedReference<MobileSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileSessionSpeakerListToMobileSpeaker", "MobileSession");
                }
                set
                {
                    // Ignores null and otherwise installs the supplied reference for the
                    // MobileSession association.
                    if ((value != null))
                    {
                        ((IEntityWithRelationships)this).RelationshipManager
                            .InitializeRelatedReference<MobileSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileSessionSpeakerListToMobileSpeaker", "MobileSession", value);
                    }
                }
            }
        

            /// <summary>
            /// No Metadata Documentation available.
            /// </summary>
            [SoapIgnore()]
            [XmlArrayAttribute("SessionList")]
            [XmlArrayItemAttribute("MobileSessionDetails", typeof(MobileSessionDetails))]
            [DataMemberAttribute()]
            [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileSpeakerSessionListToMobileSessionDetails", "MobileSessionDetails")]
            public global::System.Data.Objects.DataClasses.EntityCollection<MobileSessionDetails> SessionList
            {
                // Unlike the reference properties above, which are excluded from XML
                // serialization, this collection is written to XML as a SessionList element
                // holding MobileSessionDetails items. It is also a data member for DataContract
                // serialization.
                get
                {
                    // Returns the EntityCollection for the
                    // MobileSpeakerSessionListToMobileSessionDetails association. The
                    // RelationshipManager hands back the same collection on each call, and it is
                    // empty until its items are loaded or added. Adding or removing items here
                    // changes the relationship itself.
                    return ((IEntityWithRelationships)this).RelationshipManager.
                        GetRelatedCollection<MobileSessionDetails>("Milerel.DataServices.EF.Model.Base.DataModel.MobileSpeakerSessionListToMobileSessionDetails", "MobileSessionDetails");
                }
                set
                {
                    // A null assignment is ignored. A non-null collection is installed through
                    // InitializeRelatedCollection, which lets serializers supply the collection in
                    // place of the one the RelationshipManager would create.
                    if ((value != null))
                    {
                        ((IEntityWithRelationships)this).RelationshipManager.
                            InitializeRelatedCollection<MobileSessionDetails>("Milerel.DataServices.EF.Model.Base.DataModel.MobileSpeakerSessionListToMobileSessionDetails", "MobileSessionDetails", value);
                    }
                }
            }
            #endregion

    }

        #endregion

    
}

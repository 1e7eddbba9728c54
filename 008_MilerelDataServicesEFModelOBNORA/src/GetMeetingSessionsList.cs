/*
 * Defines one row of a meeting-session listing as an Entity Framework entity: a string key, a flat
 * set of nullable scalar values, and two relationship ends. The static factory builds an instance
 * by pushing each argument through the public setters, so construction takes the same
 * change-notification path as later edits. Each scalar setter compares the new value with its
 * backing field, reports the change, stores the value, then reports the change again, which is how
 * the object context's change tracking sees it. The navigation properties keep no fields of their
 * own; they read and write the presenter collection and the parent output object through the
 * relationship manager, using association and role names that must match the model.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Namespaces

    using System;
    using Milerel.DataServices.Common.Interfaces;
    using System.Data.Objects.DataClasses;
    using System.Xml.Serialization;
    using System.Runtime.Serialization;
    using System.ComponentModel;

    #endregion

    /// <summary>
    /// Session details.
    /// </summary>
    [Serializable]
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="GetMeetingSessionsList")]
    [DataContract(IsReference=true)]
    public class GetMeetingSessionsList : BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new GetMeetingSessionsList object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="SessionStartDateTime">Initial value of the SessionStartDateTime property.</param>
        /// <param name="SessionEndDateTime">Initial value of the SessionEndDateTime property.</param>
        /// <param name="SessionTrack">Initial value of the SessionTrack property.</param>
        /// <param name="SessionLocation">Initial value of the SessionLocation property.</param>
        /// <param name="SessionLocationDescription">Initial value of the SessionLocationDescription property.</param>
        /// <param name="MembersOnly">Initial value of the MembersOnly property.</param>
        /// <param name="SoldOut">Initial value of the SoldOut property.</param>
        /// <param name="Cancelled">Initial value of the Cancelled property.</param>
        /// <param name="AvailableForWaitList">Initial value of the AvailableForWaitList property.</param>
        /// <param name="SessionName">Initial value of the SessionName property.</param>
        /// <param name="SessionStartEndTime">Initial value of the SessionStartEndTime property.</param>
        /// <param name="ProductId">Initial value of the ProductId property.</param>
        /// <param name="WaitListRemaining">Initial value of the WaitListRemaining property.</param>
        /// <param name="SessionPresenters">Initial value of the SessionPresenters property.</param>
        /// <param name="CreateSessionDetailPage">Initial value of the CreateSessionDetailPage property.</param>
        /// <param name="SearchTags">Initial value of the SearchTags property.</param>
        /// <param name="RegistrationOpenDate">Initial value of the RegistrationOpenDate property.</param>
        /// <param name="RegistrationCloseDate">Initial value of the RegistrationCloseDate property.</param>
        /// <param name="PageURLMask">Initial value of the PageURLMask property.</param>
        /// <param name="MeetingId">Initial value of the MeetingId property.</param>
        public static GetMeetingSessionsList CreateGetMeetingSessionsList(global::System.String InternalKey, global::System.String NavigationKey, global::System.DateTime SessionStartDateTime, global::System.DateTime SessionEndDateTime, global::System.String SessionTrack, global::System.String SessionLocation, global::System.String SessionLocationDescription, global::System.Boolean MembersOnly, global::System.Boolean SoldOut, global::System.Boolean Cancelled, global::System.Boolean AvailableForWaitList, global::System.String SessionName, global::System.String SessionStartEndTime, global::System.Int64 ProductId, global::System.Int32 WaitListRemaining, global::System.String SessionPresenters, global::System.Boolean CreateSessionDetailPage, global::System.String SearchTags, global::System.DateTime RegistrationOpenDate, global::System.DateTime RegistrationCloseDate, global::System.String PageURLMask, global::System.Int64 MeetingId)
        {
            // The new object starts with every backing field at its default (null for strings and
            // nullables), so each assignment below is compared against null; a null string
            // argument is therefore skipped by the setter's equality check rather than stored.
            GetMeetingSessionsList getMeetingSessionsList = new GetMeetingSessionsList();
            // Passing null here leaves the key null without error, because null != null is false
            // and the non-nullable check in the setter never runs; a non-null key is stored and
            // becomes the entity key.
            getMeetingSessionsList.InternalKey = InternalKey;
            getMeetingSessionsList.NavigationKey = NavigationKey;
            // The DateTime, Boolean, Int64 and Int32 parameters are non-nullable and convert
            // implicitly to the Nullable properties, so an object made here has a value in each of
            // those properties; only the string properties can come out null.
            getMeetingSessionsList.SessionStartDateTime = SessionStartDateTime;
            getMeetingSessionsList.SessionEndDateTime = SessionEndDateTime;
            getMeetingSessionsList.SessionTrack = SessionTrack;
            getMeetingSessionsList.SessionLocation = SessionLocation;
            getMeetingSessionsList.SessionLocationDescription = SessionLocationDescription;
            // Because the field starts null, even a false argument differs from it; for example
            // MembersOnly = false goes from null to false and raises both change events.
            getMeetingSessionsList.MembersOnly = MembersOnly;
            getMeetingSessionsList.SoldOut = SoldOut;
            getMeetingSessionsList.Cancelled = Cancelled;
            getMeetingSessionsList.AvailableForWaitList = AvailableForWaitList;
            getMeetingSessionsList.SessionName = SessionName;
            getMeetingSessionsList.SessionStartEndTime = SessionStartEndTime;
            // ProductId takes an Int64 and WaitListRemaining an Int32, matching the widths of
            // their nullable properties, so no narrowing happens on the way in.
            getMeetingSessionsList.ProductId = ProductId;
            getMeetingSessionsList.WaitListRemaining = WaitListRemaining;
            getMeetingSessionsList.SessionPresenters = SessionPresenters;
            getMeetingSessionsList.CreateSessionDetailPage = CreateSessionDetailPage;
            getMeetingSessionsList.SearchTags = SearchTags;
            getMeetingSessionsList.RegistrationOpenDate = RegistrationOpenDate;
            getMeetingSessionsList.RegistrationCloseDate = RegistrationCloseDate;
            getMeetingSessionsList.PageURLMask = PageURLMask;
            getMeetingSessionsList.MeetingId = MeetingId;
            // The factory attaches the object to no context and links it to no parent, so Sessions
            // and SessionPresenterList are left for the caller to fill.
            return getMeetingSessionsList;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// The only entity-key property of this type and the only one marked non-nullable; EF
        /// identifies the instance by it within a context and refuses a change to a key property
        /// once the object is tracked and not newly added.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares contents, so assigning an equal string raises no events; a
                // change is reported only when the text actually differs, or when one side is null
                // and the other is not.
                if (_InternalKey != value)
                {
                    // Changing is raised before the field is written so the tracker can capture
                    // the old value; moving the write above it would record the new value as the
                    // original.
                    ReportPropertyChanging("InternalKey");
                    // With isNullable false, SetValidValue throws on null. Example: the key is "A"
                    // and null is assigned; the inequality check passes, Changing is reported,
                    // then the throw leaves _InternalKey as "A" and Changed is never reported.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Changed follows the write so listeners and the tracker read the value that
                    // is now stored.
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        private global::System.String _InternalKey;
    
        /// <summary>
        /// NavigationKey, like each other string property in this type, passes true to
        /// SetValidValue, so null is stored as-is and the property can be cleared.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// Comparisons on Nullable values are lifted: null against null counts as equal and null
        /// against a date as different, so setting an unset date or clearing a set one both report
        /// a change.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> SessionStartDateTime
        {
            get
            {
                return _SessionStartDateTime;
            }
            set
            {
                if (_SessionStartDateTime != value)
                {
                    ReportPropertyChanging("SessionStartDateTime");
                    // For nullable value types SetValidValue returns the value unchanged, so null
                    // is stored without any check.
                    _SessionStartDateTime = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SessionStartDateTime");
                }
            }
        }
        private Nullable<global::System.DateTime> _SessionStartDateTime;
    
        /// <summary>
        /// Nothing here relates SessionEndDateTime to SessionStartDateTime; the two are set and
        /// stored independently and no ordering between them is enforced.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> SessionEndDateTime
        {
            get
            {
                return _SessionEndDateTime;
            }
            set
            {
                if (_SessionEndDateTime != value)
                {
                    ReportPropertyChanging("SessionEndDateTime");
                    _SessionEndDateTime = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SessionEndDateTime");
                }
            }
        }
        private Nullable<global::System.DateTime> _SessionEndDateTime;
    
        /// <summary>
        /// Held as plain text; nothing in this type ties it to the Tracks collection on the parent
        /// output object.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String SessionTrack
        {
            get
            {
                return _SessionTrack;
            }
            set
            {
                if (_SessionTrack != value)
                {
                    ReportPropertyChanging("SessionTrack");
                    _SessionTrack = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionTrack");
                }
            }
        }
        private global::System.String _SessionTrack;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String SessionLocation
        {
            get
            {
                return _SessionLocation;
            }
            set
            {
                if (_SessionLocation != value)
                {
                    ReportPropertyChanging("SessionLocation");
                    _SessionLocation = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionLocation");
                }
            }
        }
        private global::System.String _SessionLocation;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String SessionLocationDescription
        {
            get
            {
                return _SessionLocationDescription;
            }
            set
            {
                if (_SessionLocationDescription != value)
                {
                    ReportPropertyChanging("SessionLocationDescription");
                    _SessionLocationDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionLocationDescription");
                }
            }
        }
        private global::System.String _SessionLocationDescription;
    
        /// <summary>
        /// Like the other Boolean flags in this type, it has three states: true, false, or null
        /// when never set or cleared.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> MembersOnly
        {
            get
            {
                return _MembersOnly;
            }
            set
            {
                if (_MembersOnly != value)
                {
                    ReportPropertyChanging("MembersOnly");
                    _MembersOnly = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MembersOnly");
                }
            }
        }
        private Nullable<global::System.Boolean> _MembersOnly;
    
        /// <summary>
        /// SoldOut, Cancelled and AvailableForWaitList are independent flags; the setters do not
        /// keep them consistent with each other, so any combination can be stored.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> SoldOut
        {
            get
            {
                return _SoldOut;
            }
            set
            {
                if (_SoldOut != value)
                {
                    ReportPropertyChanging("SoldOut");
                    _SoldOut = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SoldOut");
                }
            }
        }
        private Nullable<global::System.Boolean> _SoldOut;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> Cancelled
        {
            get
            {
                return _Cancelled;
            }
            set
            {
                if (_Cancelled != value)
                {
                    ReportPropertyChanging("Cancelled");
                    _Cancelled = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Cancelled");
                }
            }
        }
        private Nullable<global::System.Boolean> _Cancelled;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> AvailableForWaitList
        {
            get
            {
                return _AvailableForWaitList;
            }
            set
            {
                if (_AvailableForWaitList != value)
                {
                    ReportPropertyChanging("AvailableForWaitList");
                    _AvailableForWaitList = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AvailableForWaitList");
                }
            }
        }
        private Nullable<global::System.Boolean> _AvailableForWaitList;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String SessionName
        {
            get
            {
                return _SessionName;
            }
            set
            {
                if (_SessionName != value)
                {
                    ReportPropertyChanging("SessionName");
                    _SessionName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionName");
                }
            }
        }
        private global::System.String _SessionName;
    
        /// <summary>
        /// Stored as its own string and not derived from SessionStartDateTime or
        /// SessionEndDateTime; changing either date leaves this text as it was.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String SessionStartEndTime
        {
            get
            {
                return _SessionStartEndTime;
            }
            set
            {
                if (_SessionStartEndTime != value)
                {
                    ReportPropertyChanging("SessionStartEndTime");
                    _SessionStartEndTime = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionStartEndTime");
                }
            }
        }
        private global::System.String _SessionStartEndTime;
    
        /// <summary>
        /// Stored as a plain Int64 value; the setter does not look up or validate it.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                if (_ProductId != value)
                {
                    ReportPropertyChanging("ProductId");
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                }
            }
        }
        private Nullable<global::System.Int64> _ProductId;
    
        /// <summary>
        /// Any Int32 is accepted, including zero and negatives; the setter applies no range check.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int32> WaitListRemaining
        {
            get
            {
                return _WaitListRemaining;
            }
            set
            {
                if (_WaitListRemaining != value)
                {
                    ReportPropertyChanging("WaitListRemaining");
                    _WaitListRemaining = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WaitListRemaining");
                }
            }
        }
        private Nullable<global::System.Int32> _WaitListRemaining;
    
        /// <summary>
        /// A single string kept beside the SessionPresenterList collection; this class does not
        /// synchronise the two, so either can change without the other.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String SessionPresenters
        {
            get
            {
                return _SessionPresenters;
            }
            set
            {
                if (_SessionPresenters != value)
                {
                    ReportPropertyChanging("SessionPresenters");
                    _SessionPresenters = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionPresenters");
                }
            }
        }
        private global::System.String _SessionPresenters;
    
        /// <summary>
        /// A stored flag only; nothing in this class acts on its value.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Boolean> CreateSessionDetailPage
        {
            get
            {
                return _CreateSessionDetailPage;
            }
            set
            {
                if (_CreateSessionDetailPage != value)
                {
                    ReportPropertyChanging("CreateSessionDetailPage");
                    _CreateSessionDetailPage = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("CreateSessionDetailPage");
                }
            }
        }
        private Nullable<global::System.Boolean> _CreateSessionDetailPage;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String SearchTags
        {
            get
            {
                return _SearchTags;
            }
            set
            {
                if (_SearchTags != value)
                {
                    ReportPropertyChanging("SearchTags");
                    _SearchTags = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SearchTags");
                }
            }
        }
        private global::System.String _SearchTags;
    
        /// <summary>
        /// No ordering is enforced between RegistrationOpenDate and RegistrationCloseDate, nor
        /// between them and the session dates.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> RegistrationOpenDate
        {
            get
            {
                return _RegistrationOpenDate;
            }
            set
            {
                if (_RegistrationOpenDate != value)
                {
                    ReportPropertyChanging("RegistrationOpenDate");
                    _RegistrationOpenDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RegistrationOpenDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _RegistrationOpenDate;
    
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> RegistrationCloseDate
        {
            get
            {
                return _RegistrationCloseDate;
            }
            set
            {
                if (_RegistrationCloseDate != value)
                {
                    ReportPropertyChanging("RegistrationCloseDate");
                    _RegistrationCloseDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("RegistrationCloseDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _RegistrationCloseDate;
    
        /// <summary>
        /// Stored unchanged; this class does not expand, parse or validate it.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String PageURLMask
        {
            get
            {
                return _PageURLMask;
            }
            set
            {
                if (_PageURLMask != value)
                {
                    ReportPropertyChanging("PageURLMask");
                    _PageURLMask = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("PageURLMask");
                }
            }
        }
        private global::System.String _PageURLMask;
    
        /// <summary>
        /// Stored as a scalar beside the Sessions reference; setting one does not update the other,
        /// so they can disagree.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> MeetingId
        {
            get
            {
                return _MeetingId;
            }
            set
            {
                if (_MeetingId != value)
                {
                    ReportPropertyChanging("MeetingId");
                    _MeetingId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingId");
                }
            }
        }
        private Nullable<global::System.Int64> _MeetingId;

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray(ElementName="SessionPresenterList")]
        [XmlArrayItem(ElementName="GetMeetingSessionPresenter", Type=typeof(GetMeetingSessionPresenter))]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingSessionsListSessionPresenterListToGetMeetingSessionPresenter", "GetMeetingSessionPresenter")]
        public EntityCollection<GetMeetingSessionPresenter> SessionPresenterList
        {
            // Asks the relationship manager for the collection held for this association end,
            // which it creates when absent, so reading the property does not itself populate or
            // query anything.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<GetMeetingSessionPresenter>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionsListSessionPresenterListToGetMeetingSessionPresenter", "GetMeetingSessionPresenter");
            }
            set
            {
                // A null assignment is ignored and leaves the current collection in place; a
                // non-null one is registered with the relationship manager as this end's
                // collection, which is how a collection built elsewhere, such as by a
                // deserializer, gets connected.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<GetMeetingSessionPresenter>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionsListSessionPresenterListToGetMeetingSessionPresenter", "GetMeetingSessionPresenter", value);
                }
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMember()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "GetMeetingSessionsOutputSessionsToGetMeetingSessionsList", "GetMeetingSessionsOutput")]
        public GetMeetingSessionsOutput Sessions
        {
            // Despite sharing its name with the parent's collection, this is the single parent
            // GetMeetingSessionsOutput, read as the Value of that association's reference and null
            // when no parent is linked. XmlIgnore keeps it out of XML, where the parent already
            // writes its children under Sessions, so writing both directions would form a cycle.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionsOutputSessionsToGetMeetingSessionsList", "GetMeetingSessionsOutput").Value;
            }
            // Assigning Value links this row to that parent, and EF relationship fix-up adds the
            // row to the parent's Sessions collection; assigning null unlinks it.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionsOutputSessionsToGetMeetingSessionsList", "GetMeetingSessionsOutput").Value = value;
            }
        }
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<GetMeetingSessionsOutput> SessionsReference
        {
            // Returns the EntityReference wrapper itself, the same object whose Value the Sessions
            // property reads and writes; callers can use it to load or inspect the link without
            // going through the parent. Browsable(false) hides it from property grids.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<GetMeetingSessionsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionsOutputSessionsToGetMeetingSessionsList", "GetMeetingSessionsOutput");
            }
            set
            {
                // As with the presenter collection, null is ignored; a non-null reference is
                // installed as this end's reference for the association.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<GetMeetingSessionsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.GetMeetingSessionsOutputSessionsToGetMeetingSessionsList", "GetMeetingSessionsOutput", value);
                }
            }
        }

        #endregion
    }
}

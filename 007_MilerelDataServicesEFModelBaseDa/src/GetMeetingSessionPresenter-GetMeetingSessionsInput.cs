/*
 * Two serializable entity classes that map rows of the
 * Milerel.DataServices.EF.Model.Base.DataModel conceptual model: a presenter row, and the input
 * row for a meeting-session search. Each class pairs a static factory with change-tracked scalar
 * properties. Every property setter follows the same sequence: a changing hook, a changing report,
 * validation through StructuralObject.SetValidValue, a changed report, and a changed hook. Only
 * the presenter has a navigation to a GetMeetingSessionsList. Both navigation accessors reach it
 * through the RelationshipManager by the same relationship and role names.
 */
using System;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.ComponentModel;
using System.Xml.Serialization;

[assembly: EdmSchemaAttribute()]
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMeetingSessionPresenter")]
    public partial class GetMeetingSessionPresenter : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetMeetingSessionPresenter object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="LabelName">Initial value of LabelName.</param>
        /// <param name="ProductId">Initial value of ProductId.</param>
        /// <param name="MasterCustomerId">Initial value of MasterCustomerId.</param>
        /// <param name="SubCustomerId">Initial value of SubCustomerId.</param>
        /// <param name="WebMobileDirectoryFlag">Initial value of WebMobileDirectoryFlag.</param>
        public static GetMeetingSessionPresenter CreateGetMeetingSessionPresenter(global::System.String InternalKey, global::System.String NavigationKey, global::System.String LabelName, global::System.Int64 ProductId, global::System.String MasterCustomerId, global::System.Int16 SubCustomerId, global::System.Boolean WebMobileDirectoryFlag)
        {
            // The instance starts with every field at its default, with null strings and empty
            // Nullable values, and is then filled through the public setters rather than the
            // fields. Each assignment below therefore runs the full validation and notification
            // sequence.
            global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionPresenter getMeetingSessionPresenter = new global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionPresenter();
            // InternalKey is set first and is validated as non-nullable. A null argument makes
            // SetValidValue throw before any other property is filled.
            getMeetingSessionPresenter.InternalKey = InternalKey;
            getMeetingSessionPresenter.NavigationKey = NavigationKey;
            getMeetingSessionPresenter.LabelName = LabelName;
            // The factory parameter is a plain Int64, so a created object always has a ProductId;
            // for example, 42 is stored as a Nullable<Int64> holding 42. Only a later setter call
            // can clear it to null.
            getMeetingSessionPresenter.ProductId = ProductId;
            getMeetingSessionPresenter.MasterCustomerId = MasterCustomerId;
            // The Int16 argument becomes a Nullable<Int16> with a value, so the factory never
            // leaves SubCustomerId empty.
            getMeetingSessionPresenter.SubCustomerId = SubCustomerId;
            // A false argument is stored as false, not as null, so HasValue is true even for the
            // default flag.
            getMeetingSessionPresenter.WebMobileDirectoryFlag = WebMobileDirectoryFlag;
            // The object is returned unattached. Any context tracking begins only after the caller
            // attaches or adds it.
            return getMeetingSessionPresenter;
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
                // String inequality compares contents. Assigning an equal string, even a different
                // instance, skips both hooks and both reports.
                if (_InternalKey != value)
                {
                    // The changing hook gets the new value while _InternalKey still holds the old
                    // one. If no body is declared for the partial method, C# drops the call
                    // entirely.
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The second argument, false, marks the value as non-nullable, so
                    // SetValidValue rejects null with an exception. At that point the changing
                    // notifications have already been raised, but the field keeps its old value.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    // The changed hook runs last, after the field and the changed report are both
                    // updated. Code in that hook can read the new value through the getter.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// This is the backing store for the entity key; the EdmScalarProperty attribute above
        /// marks it EntityKeyProperty=true and IsNullable=false.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// Both key hooks are optional partial methods. Declaring either one with a body elsewhere
        /// in the partial class lets code observe or react to key changes.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
    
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
                // Null is a legal value here. Setting null when the field is already null compares
                // equal and does nothing.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // true allows null, so SetValidValue passes null through instead of throwing.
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
        public global::System.String LabelName
        {
            get
            {
                return _LabelName;
            }
            set
            {
                if (_LabelName != value)
                {
                    OnLabelNameChanging(value);
                    ReportPropertyChanging("LabelName");
                    // LabelName is nullable like NavigationKey, so it also validates with true.
                    _LabelName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("LabelName");
                    OnLabelNameChanged();
                }
            }
        }
        private global::System.String _LabelName;
        partial void OnLabelNameChanging(global::System.String value);
        partial void OnLabelNameChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int64> ProductId
        {
            get
            {
                return _ProductId;
            }
            set
            {
                // This uses lifted Nullable comparison: null != null is false, so nothing happens;
                // 5 != null is true, so the sequence runs; 5 != 5 is false, so nothing happens.
                if (_ProductId != value)
                {
                    OnProductIdChanging(value);
                    ReportPropertyChanging("ProductId");
                    // The single-argument overload for a Nullable value returns the value as
                    // given, with no null check.
                    _ProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductId");
                    OnProductIdChanged();
                }
            }
        }
        /// <summary>
        /// An empty Nullable here means no product, which differs from a product id of 0.
        /// </summary>
        private Nullable<global::System.Int64> _ProductId;
        partial void OnProductIdChanging(Nullable<global::System.Int64> value);
        partial void OnProductIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // MasterCustomerId is a string, so an empty string and null are different values
                // and switching between them counts as a change.
                if (_MasterCustomerId != value)
                {
                    OnMasterCustomerIdChanging(value);
                    ReportPropertyChanging("MasterCustomerId");
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                    OnMasterCustomerIdChanged();
                }
            }
        }
        private global::System.String _MasterCustomerId;
        partial void OnMasterCustomerIdChanging(global::System.String value);
        partial void OnMasterCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Int16> SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                // This is the same lifted Nullable comparison as ProductId, applied to the Int16
                // value.
                if (_SubCustomerId != value)
                {
                    OnSubCustomerIdChanging(value);
                    ReportPropertyChanging("SubCustomerId");
                    _SubCustomerId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerId");
                    OnSubCustomerIdChanged();
                }
            }
        }
        private Nullable<global::System.Int16> _SubCustomerId;
        partial void OnSubCustomerIdChanging(Nullable<global::System.Int16> value);
        partial void OnSubCustomerIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.Boolean> WebMobileDirectoryFlag
        {
            get
            {
                return _WebMobileDirectoryFlag;
            }
            set
            {
                // Moving from null to false is a change, because false != null is true. Both
                // reports fire even though the flag did not "turn on".
                if (_WebMobileDirectoryFlag != value)
                {
                    OnWebMobileDirectoryFlagChanging(value);
                    ReportPropertyChanging("WebMobileDirectoryFlag");
                    _WebMobileDirectoryFlag = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("WebMobileDirectoryFlag");
                    OnWebMobileDirectoryFlagChanged();
                }
            }
        }
        /// <summary>
        /// This is a tri-state field: null, true, or false. Consumers that only test for true treat
        /// null and false alike.
        /// </summary>
        private Nullable<global::System.Boolean> _WebMobileDirectoryFlag;
        partial void OnWebMobileDirectoryFlagChanging(Nullable<global::System.Boolean> value);
        partial void OnWebMobileDirectoryFlagChanged();

        #endregion

    
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "GetMeetingSessionsListSessionPresenterListToGetMeetingSessionPresenter", "GetMeetingSessionsList")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        public global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsList SessionPresenterList
        {
            // XmlIgnore and SoapIgnore keep this object graph out of XML and SOAP serialization.
            // The DataMember attribute still includes it in data-contract serialization.
            get
            {
                // The getter reads .Value from the reference returned by the relationship manager.
                // It gives the related list when one is attached or loaded, and null otherwise.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsList>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsListSessionPresenterListToGetMeetingSessionPresenter", "GetMeetingSessionsList").Value;
            }
            // Assigning through the same EntityReference links or unlinks this presenter and the
            // list on the "GetMeetingSessionsList" end.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsList>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsListSessionPresenterListToGetMeetingSessionPresenter", "GetMeetingSessionsList").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsList> SessionPresenterListReference
        {
            get
            {
                // The relationship name and role name must match the getter and setter of
                // SessionPresenterList exactly. Otherwise the two properties would address
                // different ends.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsList>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsListSessionPresenterListToGetMeetingSessionPresenter", "GetMeetingSessionsList");
            }
            set
            {
                // A null assignment is ignored, so this setter cannot clear the reference. Only a
                // non-null reference is passed to InitializeRelatedReference.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsList>("Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsListSessionPresenterListToGetMeetingSessionPresenter", "GetMeetingSessionsList", value);
                }
            }
        }

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Serializable()]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="GetMeetingSessionsInput")]
    public partial class GetMeetingSessionsInput : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new GetMeetingSessionsInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of InternalKey.</param>
        /// <param name="NavigationKey">Initial value of NavigationKey.</param>
        /// <param name="MeetingProductId">Initial value of MeetingProductId.</param>
        /// <param name="DateToSearch">Initial value of DateToSearch.</param>
        public static GetMeetingSessionsInput CreateGetMeetingSessionsInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 MeetingProductId, global::System.DateTime DateToSearch)
        {
            // This builds the search input the same way as the presenter factory: the object is
            // filled through the setters, so validation and notifications run.
            global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsInput getMeetingSessionsInput = new global::Milerel.DataServices.EF.Model.Base.DataModel.GetMeetingSessionsInput();
            // A null InternalKey fails here because the key is validated as non-nullable.
            getMeetingSessionsInput.InternalKey = InternalKey;
            getMeetingSessionsInput.NavigationKey = NavigationKey;
            // A non-nullable Int64 argument always produces a MeetingProductId with a value.
            getMeetingSessionsInput.MeetingProductId = MeetingProductId;
            // The DateTime argument is stored as given, including its Kind and time of day.
            // Passing default(DateTime) stores DateTime.MinValue, not null.
            getMeetingSessionsInput.DateToSearch = DateToSearch;
            return getMeetingSessionsInput;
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
                // This is the same ordinal content comparison as the presenter key. An unchanged
                // key raises no notifications.
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Null is rejected because isNullable is false, so every persisted input keeps
                    // a non-null key.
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
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // NavigationKey accepts null, matching IsNullable=true on its
                    // EdmScalarProperty attribute.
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
        public Nullable<global::System.Int64> MeetingProductId
        {
            get
            {
                return _MeetingProductId;
            }
            set
            {
                // Lifted comparison: clearing an already-empty MeetingProductId is a no-op, but
                // clearing 7 to null runs the full sequence.
                if (_MeetingProductId != value)
                {
                    OnMeetingProductIdChanging(value);
                    ReportPropertyChanging("MeetingProductId");
                    _MeetingProductId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MeetingProductId");
                    OnMeetingProductIdChanged();
                }
            }
        }
        /// <summary>
        /// An empty value here means no meeting product was given. That is distinct from 0.
        /// </summary>
        private Nullable<global::System.Int64> _MeetingProductId;
        partial void OnMeetingProductIdChanging(Nullable<global::System.Int64> value);
        partial void OnMeetingProductIdChanged();
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        public Nullable<global::System.DateTime> DateToSearch
        {
            get
            {
                return _DateToSearch;
            }
            set
            {
                // DateTime equality compares ticks and ignores Kind. Replacing a Utc value with a
                // Local value that has the same ticks raises no change.
                if (_DateToSearch != value)
                {
                    OnDateToSearchChanging(value);
                    ReportPropertyChanging("DateToSearch");
                    // The Nullable overload passes the value through without range or Kind checks.
                    _DateToSearch = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("DateToSearch");
                    OnDateToSearchChanged();
                }
            }
        }
        /// <summary>
        /// Holds the search date. It is null only when a caller clears it after creation.
        /// </summary>
        private Nullable<global::System.DateTime> _DateToSearch;
        partial void OnDateToSearchChanging(Nullable<global::System.DateTime> value);
        /// <summary>
        /// The changed hook runs after the new date is stored and reported.
        /// </summary>
        partial void OnDateToSearchChanged();

        #endregion

    }

    #endregion

    
}

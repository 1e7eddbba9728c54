/*
 * Entity Framework entity classes that hold four kinds of record: a request with product and
 * customer identifiers, a reply with two boolean flags, a material record tied to a session, and
 * an agenda item with dates, place and speaker. Each class has a static Create factory that fills
 * every scalar through the public setters, so a new object goes through the same change-reporting
 * path as later edits. Every scalar setter skips equal values, calls the inherited
 * ReportPropertyChanging, stores the value through StructuralObject.SetValidValue, then calls
 * ReportPropertyChanged. In each class only InternalKey, the entity key, is declared non-nullable.
 * MobileMaterial and MobileMeetingAgenda also reach parent entities through the relationship
 * manager, using relationship and role names that must match the model.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileIsUserRegisteredInput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileIsUserRegisteredInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileIsUserRegisteredInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ProductID">Initial value of the ProductID property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        public static MobileIsUserRegisteredInput CreateMobileIsUserRegisteredInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int64 ProductID, global::System.String MasterCustomerID, global::System.Int32 SubCustomerID)
        {
            // The factory assigns through the properties, not the backing fields, so each
            // assignment passes the equality guard and change reporting. ProductID (long) and
            // SubCustomerID (int) are converted implicitly to the nullable property types. For
            // example, ProductID 42 meets a null field, the guard finds null != 42, and 42 is
            // stored.
            MobileIsUserRegisteredInput mobileIsUserRegisteredInput = new MobileIsUserRegisteredInput();
            // The fields of a new object start null, so a null InternalKey passed here fails the
            // guard (null != null is false). SetValidValue is then never reached, no
            // ConstraintException is thrown, and the key stays null.
            mobileIsUserRegisteredInput.InternalKey = InternalKey;
            mobileIsUserRegisteredInput.NavigationKey = NavigationKey;
            mobileIsUserRegisteredInput.ProductID = ProductID;
            mobileIsUserRegisteredInput.MasterCustomerID = MasterCustomerID;
            mobileIsUserRegisteredInput.SubCustomerID = SubCustomerID;
            return mobileIsUserRegisteredInput;
        }
        #endregion
        #region Primitive Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
        [DataMemberAttribute()]
        public global::System.String InternalKey
        {
            // InternalKey is the entity key (EntityKeyProperty=true), so it identifies this entity
            // for the change tracker and for relationship lookups.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String != compares by content. Assigning an equal string, or null over null,
                // raises no change notifications and leaves the entity's tracked state as it was.
                if (_InternalKey != value)
                {
                    // Changing is reported before the field is overwritten so the change tracker
                    // can still see the old value. Changed is reported after the store, once the
                    // new value is in place.
                    ReportPropertyChanging("InternalKey");
                    // isNullable is false here to match IsNullable=false on the key attribute.
                    // SetValidValue then throws a ConstraintException for null, so a key can only
                    // be cleared by way of the guard above.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key. Code in this class writes it only through the
        /// InternalKey setter.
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
                // The same guard as the key. Replacing null with an empty string counts as a
                // change, because null and "" differ under string comparison.
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // isNullable is true, so null is accepted and stored as is, matching
                    // IsNullable=true on the attribute.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int64> ProductID
        {
            // ProductID is a nullable long, so null means "not supplied" and is kept apart from 0.
            get
            {
                return _ProductID;
            }
            set
            {
                // The nullable comparison is lifted: null against 0 is unequal and fires the
                // notifications, while null against null is equal and fires none.
                if (_ProductID != value)
                {
                    ReportPropertyChanging("ProductID");
                    // This is the nullable overload of SetValidValue, which takes no isNullable
                    // flag and accepts null.
                    _ProductID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ProductID");
                }
            }
        }
        private Nullable<global::System.Int64> _ProductID;
    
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
                // MasterCustomerID is a string and SubCustomerID is a nullable int. The two are
                // set independently, and neither setter checks the other.
                if (_MasterCustomerID != value)
                {
                    ReportPropertyChanging("MasterCustomerID");
                    _MasterCustomerID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerID");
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
                // Setting SubCustomerID to the value it already holds, for example 5 over 5,
                // produces no change report.
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
                    _SubCustomerID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SubCustomerID");
                }
            }
        }
        private Nullable<global::System.Int32> _SubCustomerID;

        #endregion
    
    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileIsUserRegisteredOutput")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileIsUserRegisteredOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileIsUserRegisteredOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="UserRegistered">Initial value of the UserRegistered property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileIsUserRegisteredOutput CreateMobileIsUserRegisteredOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean UserRegistered, global::System.Boolean operationResult)
        {
            // The two flags arrive as plain booleans and become nullable on assignment. Since the
            // fields start null, even false passes the guard (null != false). An output built here
            // therefore always holds a non-null UserRegistered and operationResult.
            MobileIsUserRegisteredOutput mobileIsUserRegisteredOutput = new MobileIsUserRegisteredOutput();
            mobileIsUserRegisteredOutput.InternalKey = InternalKey;
            mobileIsUserRegisteredOutput.NavigationKey = NavigationKey;
            mobileIsUserRegisteredOutput.UserRegistered = UserRegistered;
            mobileIsUserRegisteredOutput.operationResult = operationResult;
            return mobileIsUserRegisteredOutput;
        }
        #endregion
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
                // The reply has its own InternalKey with the same non-null rule. It is a separate
                // entity from the request, with nothing in this class tying the two together.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> UserRegistered
        {
            // UserRegistered has three states: true, false, or null when never set. Callers
            // reading it need to handle null separately from false.
            get
            {
                return _UserRegistered;
            }
            set
            {
                // Going from false to null counts as a change and is reported, because the lifted
                // comparison treats null as unequal to false.
                if (_UserRegistered != value)
                {
                    ReportPropertyChanging("UserRegistered");
                    _UserRegistered = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("UserRegistered");
                }
            }
        }
        private Nullable<global::System.Boolean> _UserRegistered;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Boolean> operationResult
        {
            // operationResult is a second nullable flag, stored and reported exactly like
            // UserRegistered, with the same three possible states.
            get
            {
                return _operationResult;
            }
            set
            {
                // An unchanged flag (for example true over true) skips both notifications, so
                // repeated assignment of the same result does not mark the entity modified.
                if (_operationResult != value)
                {
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;

        #endregion
    
    
    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileMaterial")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileMaterial : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileMaterial object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Id">Initial value of the Id property.</param>
        /// <param name="Title">Initial value of the Title property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="URL">Initial value of the URL property.</param>
        /// <param name="SessionId">Initial value of the SessionId property.</param>
        /// <param name="SessionName">Initial value of the SessionName property.</param>
        public static MobileMaterial CreateMobileMaterial(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 Id, global::System.String Title, global::System.String Description, global::System.String URL, global::System.Int32 SessionId, global::System.String SessionName)
        {
            // The factory sets all eight scalars. Id and SessionId arrive as plain ints and are
            // converted implicitly to nullable on assignment. SessionId and SessionName are plain
            // columns on this entity, separate from the Materials navigation property below.
            MobileMaterial mobileMaterial = new MobileMaterial();
            mobileMaterial.InternalKey = InternalKey;
            mobileMaterial.NavigationKey = NavigationKey;
            mobileMaterial.Id = Id;
            mobileMaterial.Title = Title;
            mobileMaterial.Description = Description;
            mobileMaterial.URL = URL;
            mobileMaterial.SessionId = SessionId;
            mobileMaterial.SessionName = SessionName;
            return mobileMaterial;
        }
        #endregion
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
                // Same key rule as the other classes: a non-null key is validated by SetValidValue
                // with isNullable false, while null over null is skipped by the guard.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> Id
        {
            // Id is a nullable int and is not the entity key. Two materials may carry the same Id
            // as long as their InternalKey values differ.
            get
            {
                return _Id;
            }
            set
            {
                if (_Id != value)
                {
                    ReportPropertyChanging("Id");
                    _Id = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Id");
                }
            }
        }
        private Nullable<global::System.Int32> _Id;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Title
        {
            get
            {
                return _Title;
            }
            set
            {
                if (_Title != value)
                {
                    ReportPropertyChanging("Title");
                    _Title = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Title");
                }
            }
        }
        private global::System.String _Title;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;
    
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
                // URL is stored as given. SetValidValue with isNullable true only checks
                // nullability, so the string's format is not checked here.
                if (_URL != value)
                {
                    ReportPropertyChanging("URL");
                    _URL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("URL");
                }
            }
        }
        private global::System.String _URL;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.Int32> SessionId
        {
            get
            {
                return _SessionId;
            }
            set
            {
                // Changing SessionId, for example from 3 to 4, only updates this column and does
                // not move the Materials navigation to another session.
                if (_SessionId != value)
                {
                    ReportPropertyChanging("SessionId");
                    _SessionId = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("SessionId");
                }
            }
        }
        private Nullable<global::System.Int32> _SessionId;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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

        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileIEventsMaterialListToMobileMaterial", "MobileIEvents")]
        public MobileIEvents MaterialList
        {
            // The getter resolves an EntityReference from the relationship manager, keyed by the
            // full relationship name (the model namespace, a dot, then the name from the
            // attribute) and the target role "MobileIEvents". It returns the reference's Value,
            // which is null when no related entity is present or loaded. A name that does not
            // match the model makes the lookup throw.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsMaterialListToMobileMaterial", "MobileIEvents").Value;
            }
            // Assigning Value replaces the related MobileIEvents for this relationship; assigning
            // null removes the link. Both ends are managed by the relationship manager, so the
            // change shows on the related side as well.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsMaterialListToMobileMaterial", "MobileIEvents").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileIEvents> MaterialListReference
        {
            // Exposes the EntityReference itself, rather than the related entity, so callers can
            // load it or inspect its key. It is marked DataMember so the reference also travels
            // with data-contract serialization.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsMaterialListToMobileMaterial", "MobileIEvents");
            }
            set
            {
                // A null value is ignored, so the existing reference stays in place. A non-null
                // reference is handed to InitializeRelatedReference, which binds it to this
                // entity's relationship manager under the same relationship and role names the
                // getter uses.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileIEvents>("Milerel.DataServices.EF.Model.Base.DataModel.MobileIEventsMaterialListToMobileMaterial", "MobileIEvents", value);
                }
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileMeetingSessionMaterialsToMobileMaterial", "MobileMeetingSession")]
        public MobileMeetingSession Materials
        {
            // Materials points to a MobileMeetingSession through a second, separate relationship.
            // A material can therefore have both a MobileIEvents parent (through MaterialList) and
            // a session parent at once.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSessionMaterialsToMobileMaterial", "MobileMeetingSession").Value;
            }
            // Setting null here drops only the session link and leaves the MaterialList link
            // unchanged.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSessionMaterialsToMobileMaterial", "MobileMeetingSession").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileMeetingSession> MaterialsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSessionMaterialsToMobileMaterial", "MobileMeetingSession");
            }
            set
            {
                // Mirrors MaterialListReference: null is skipped, and a non-null reference is
                // initialized under the session relationship and its "MobileMeetingSession" role.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileMeetingSession>("Milerel.DataServices.EF.Model.Base.DataModel.MobileMeetingSessionMaterialsToMobileMaterial", "MobileMeetingSession", value);
                }
            }
        }

        #endregion
    
    }
    
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileMeetingAgenda")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileMeetingAgenda : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
    
        /// <summary>
        /// Create a new MobileMeetingAgenda object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="Description">Initial value of the Description property.</param>
        /// <param name="ID">Initial value of the ID property.</param>
        /// <param name="EndDate">Initial value of the EndDate property.</param>
        /// <param name="Location">Initial value of the Location property.</param>
        /// <param name="SessionID">Initial value of the SessionID property.</param>
        /// <param name="Type">Initial value of the Type property.</param>
        /// <param name="StartDate">Initial value of the StartDate property.</param>
        /// <param name="SpeakerName">Initial value of the SpeakerName property.</param>
        /// <param name="Title">Initial value of the Title property.</param>
        /// <param name="MeetingId">Initial value of the MeetingId property.</param>
        public static MobileMeetingAgenda CreateMobileMeetingAgenda(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Description, global::System.String ID, global::System.DateTime EndDate, global::System.String Location, global::System.String SessionID, global::System.String Type, global::System.DateTime StartDate, global::System.String SpeakerName, global::System.String Title, global::System.String MeetingId)
        {
            // The factory sets all twelve scalars. StartDate and EndDate arrive as non-nullable
            // DateTime, so an agenda item built here always has both dates. Even default(DateTime)
            // is stored, because null != DateTime.MinValue passes the guard.
            MobileMeetingAgenda mobileMeetingAgenda = new MobileMeetingAgenda();
            mobileMeetingAgenda.InternalKey = InternalKey;
            mobileMeetingAgenda.NavigationKey = NavigationKey;
            mobileMeetingAgenda.Description = Description;
            mobileMeetingAgenda.ID = ID;
            mobileMeetingAgenda.EndDate = EndDate;
            mobileMeetingAgenda.Location = Location;
            mobileMeetingAgenda.SessionID = SessionID;
            mobileMeetingAgenda.Type = Type;
            mobileMeetingAgenda.StartDate = StartDate;
            mobileMeetingAgenda.SpeakerName = SpeakerName;
            mobileMeetingAgenda.Title = Title;
            mobileMeetingAgenda.MeetingId = MeetingId;
            return mobileMeetingAgenda;
        }
        #endregion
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
                // Key setter for the agenda item. As in the other classes, only this property is
                // validated with isNullable false.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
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
                    ReportPropertyChanging("NavigationKey");
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private global::System.String _NavigationKey;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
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
                    _Description = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Description");
                }
            }
        }
        private global::System.String _Description;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String ID
        {
            // ID, SessionID and MeetingId are plain nullable strings, not keys. Identity for the
            // change tracker comes from InternalKey alone.
            get
            {
                return _ID;
            }
            set
            {
                if (_ID != value)
                {
                    ReportPropertyChanging("ID");
                    _ID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ID");
                }
            }
        }
        private global::System.String _ID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> EndDate
        {
            // EndDate is a nullable DateTime. The setter compares it only with its own previous
            // value and does not compare it with StartDate.
            get
            {
                return _EndDate;
            }
            set
            {
                // DateTime comparison is by ticks, so two values that differ only in their Kind
                // compare equal and produce no change report.
                if (_EndDate != value)
                {
                    ReportPropertyChanging("EndDate");
                    // The nullable DateTime overload of SetValidValue accepts null, so EndDate can
                    // be cleared after the factory has set it.
                    _EndDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("EndDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _EndDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Location
        {
            get
            {
                return _Location;
            }
            set
            {
                if (_Location != value)
                {
                    ReportPropertyChanging("Location");
                    _Location = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Location");
                }
            }
        }
        private global::System.String _Location;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SessionID
        {
            get
            {
                return _SessionID;
            }
            set
            {
                if (_SessionID != value)
                {
                    ReportPropertyChanging("SessionID");
                    _SessionID = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SessionID");
                }
            }
        }
        private global::System.String _SessionID;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Type
        {
            get
            {
                return _Type;
            }
            set
            {
                // Type is a free string. The setter stores any value, including null, with no
                // check against a fixed list.
                if (_Type != value)
                {
                    ReportPropertyChanging("Type");
                    _Type = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Type");
                }
            }
        }
        private global::System.String _Type;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public Nullable<global::System.DateTime> StartDate
        {
            get
            {
                return _StartDate;
            }
            set
            {
                // StartDate follows the same rules as EndDate. An item may end up holding a start
                // date without an end date if EndDate is later set to null.
                if (_StartDate != value)
                {
                    ReportPropertyChanging("StartDate");
                    _StartDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartDate");
                }
            }
        }
        private Nullable<global::System.DateTime> _StartDate;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String SpeakerName
        {
            get
            {
                return _SpeakerName;
            }
            set
            {
                if (_SpeakerName != value)
                {
                    ReportPropertyChanging("SpeakerName");
                    // SpeakerName holds one string, and the setter stores it unchanged.
                    _SpeakerName = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SpeakerName");
                }
            }
        }
        private global::System.String _SpeakerName;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Title
        {
            get
            {
                return _Title;
            }
            set
            {
                if (_Title != value)
                {
                    ReportPropertyChanging("Title");
                    _Title = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Title");
                }
            }
        }
        private global::System.String _Title;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String MeetingId
        {
            get
            {
                return _MeetingId;
            }
            set
            {
                // MeetingId is a string column. It is not linked in code to the AgendaList
                // navigation below, so changing one does not change the other.
                if (_MeetingId != value)
                {
                    ReportPropertyChanging("MeetingId");
                    _MeetingId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MeetingId");
                }
            }
        }
        private global::System.String _MeetingId;

        #endregion

        #region Navigation Properties

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetMeetingAgendaOutputAgendaListToMobileMeetingAgenda", "MobileGetMeetingAgendaOutput")]
        public MobileGetMeetingAgendaOutput AgendaList
        {
            get
            {
                // The getter returns the MobileGetMeetingAgendaOutput on the
                // "MobileGetMeetingAgendaOutput" role of the agenda-list relationship. It is null
                // when no parent is attached or loaded.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetMeetingAgendaOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingAgendaOutputAgendaListToMobileMeetingAgenda", "MobileGetMeetingAgendaOutput").Value;
            }
            // Assigning a parent output links this agenda item to it through the relationship
            // manager, and assigning null unlinks it. The property has XmlIgnore and SoapIgnore,
            // so XML and SOAP serializers leave it out, while data-contract serialization includes
            // it.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetMeetingAgendaOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingAgendaOutputAgendaListToMobileMeetingAgenda", "MobileGetMeetingAgendaOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileGetMeetingAgendaOutput> AgendaListReference
        {
            // Returns the EntityReference for the agenda-list relationship, which carries the
            // parent's key and load state even when Value is null.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetMeetingAgendaOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingAgendaOutputAgendaListToMobileMeetingAgenda", "MobileGetMeetingAgendaOutput");
            }
            set
            {
                // A null reference is ignored. A non-null one is initialized under the same
                // relationship and role names, so the getter above afterwards returns that same
                // reference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetMeetingAgendaOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetMeetingAgendaOutputAgendaListToMobileMeetingAgenda", "MobileGetMeetingAgendaOutput", value);
                }
            }
        }

        #endregion
    
    }

    #endregion

}

/*
 * Defines three Entity Framework entity types that carry the data of an exhibitor request and its
 * result. MobileGetExhibitorDataInput holds the request values. MobileGetExhibitorDataOutput holds
 * result flags and timestamps plus an ExhibitorList collection of MobileGetExhibitorDataClass
 * rows, and each row holds Contacts and Products collections of its own. Every scalar setter runs
 * the same sequence: skip if unchanged, call the OnXChanging hook, report the pending change,
 * validate and store, report the finished change, then call OnXChanged. Relationships are kept in
 * the shared RelationshipManager rather than in fields, so both ends of the Output-to-row link
 * read the same state.
 */
using System;
using System.ComponentModel;
using System.Data.EntityClient;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Xml.Serialization;
using System.Runtime.Serialization;


namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetExhibitorDataClass")]
    [Serializable()]
    [DataContract(IsReference = true)]
    public partial class MobileGetExhibitorDataClass : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new MobileGetExhibitorDataClass object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="BoothNos">Initial value of the BoothNos property.</param>
        /// <param name="ExhibitionID">Initial value of the ExhibitionID property.</param>
        /// <param name="ExhibitionParentCode">Initial value of the ExhibitionParentCode property.</param>
        /// <param name="ExhibitionProductCode">Initial value of the ExhibitionProductCode property.</param>
        /// <param name="MasterCustomerID">Initial value of the MasterCustomerID property.</param>
        /// <param name="Name">Initial value of the Name property.</param>
        /// <param name="SubCustomerID">Initial value of the SubCustomerID property.</param>
        /// <param name="Status">Initial value of the Status property.</param>
        /// <param name="ImageURL">Initial value of the ImageURL property.</param>
        /// <param name="Email">Initial value of the Email property.</param>
        /// <param name="Phone">Initial value of the Phone property.</param>
        /// <param name="WebSiteURL">Initial value of the WebSiteURL property.</param>
        /// <param name="DirectoryDescription">Initial value of the DirectoryDescription property.</param>
        /// <param name="Fax">Initial value of the Fax property.</param>
        /// <param name="Location">Initial value of the Location property.</param>
        /// <param name="ExhibitorLogoImageURL">Initial value of the ExhibitorLogoImageURL property.</param>
        public static MobileGetExhibitorDataClass CreateMobileGetExhibitorDataClass(global::System.String InternalKey, global::System.String NavigationKey, global::System.String BoothNos, global::System.Int64 ExhibitionID, global::System.String ExhibitionParentCode, global::System.String ExhibitionProductCode, global::System.String MasterCustomerID, global::System.String Name, global::System.Int32 SubCustomerID, global::System.String Status, global::System.String ImageURL, global::System.String Email, global::System.String Phone, global::System.String WebSiteURL, global::System.String DirectoryDescription, global::System.String Fax, global::System.String Location, global::System.String ExhibitorLogoImageURL)
        {
            // Builds a row through the public setters rather than by writing fields, so each
            // assignment runs the same hooks, change reports and validation as a later edit would.
            // ExhibitionID arrives as Int64 and SubCustomerID as Int32, which are not nullable, so
            // an object made here always has both set; only a direct property assignment can make
            // them null. Contacts, Products and the parent link are not touched here; the
            // relationship manager supplies them when they are first read.
            MobileGetExhibitorDataClass mobileGetExhibitorDataClass = new MobileGetExhibitorDataClass();
            // On a new object _InternalKey starts as null. Passing null here therefore makes the
            // setter's inequality test false, the body is skipped without reaching SetValidValue,
            // and the key stays null without any exception. A non-null string goes through the
            // non-nullable validation as usual.
            mobileGetExhibitorDataClass.InternalKey = InternalKey;
            mobileGetExhibitorDataClass.NavigationKey = NavigationKey;
            // BoothNos is stored as one string exactly as given; nothing here splits or parses it.
            mobileGetExhibitorDataClass.BoothNos = BoothNos;
            // The Int64 argument converts implicitly to Nullable<Int64>. Because the field starts
            // as null, any value, for example 42, compares as unequal, so it is stored and
            // reported.
            mobileGetExhibitorDataClass.ExhibitionID = ExhibitionID;
            mobileGetExhibitorDataClass.ExhibitionParentCode = ExhibitionParentCode;
            mobileGetExhibitorDataClass.ExhibitionProductCode = ExhibitionProductCode;
            mobileGetExhibitorDataClass.MasterCustomerID = MasterCustomerID;
            mobileGetExhibitorDataClass.Name = Name;
            // SubCustomerID converts the same way. Any Int32, including 0, differs from the
            // initial null and is therefore stored rather than treated as unset.
            mobileGetExhibitorDataClass.SubCustomerID = SubCustomerID;
            mobileGetExhibitorDataClass.Status = Status;
            mobileGetExhibitorDataClass.ImageURL = ImageURL;
            mobileGetExhibitorDataClass.Email = Email;
            mobileGetExhibitorDataClass.Phone = Phone;
            mobileGetExhibitorDataClass.WebSiteURL = WebSiteURL;
            mobileGetExhibitorDataClass.DirectoryDescription = DirectoryDescription;
            mobileGetExhibitorDataClass.Fax = Fax;
            mobileGetExhibitorDataClass.Location = Location;
            mobileGetExhibitorDataClass.ExhibitorLogoImageURL = ExhibitorLogoImageURL;
            // The returned object has not been added to any context, so its changes are tracked
            // only after the caller attaches it.
            return mobileGetExhibitorDataClass;
        }
        #endregion
        #region Primitive Properties
        
        /// <summary>
        /// There are no comments for InternalKey in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=true, IsNullable=false)]
        [DataMember()]
        public global::System.String InternalKey
        {
            // Returns the backing field as it is; reading runs no hook and no validation.
            get
            {
                return _InternalKey;
            }
            set
            {
                // String inequality compares by value, so assigning an equal string held in a
                // different instance does nothing: no hook runs and no change is reported. This
                // keeps no-op writes from being recorded as modifications.
                if (_InternalKey != value)
                {
                    // Runs before ReportPropertyChanging and before the field changes, so an
                    // implementation elsewhere in the partial class sees the old key in
                    // _InternalKey alongside the incoming value. If it throws, the entity is left
                    // untouched and no change report has been sent yet.
                    OnInternalKeyChanging(value);
                    // The name passed must equal the property name exactly, so the pending change
                    // is attributed to the right member in change tracking.
                    ReportPropertyChanging("InternalKey");
                    // Passing false marks the value as non-nullable, matching IsNullable=false on
                    // the attribute, and StructuralObject.SetValidValue throws a
                    // ConstraintException for null. That case can only arise when a non-null key
                    // is being replaced, for example "A" then null. By then the changing hook has
                    // already run and ReportPropertyChanging has already been called.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    // Reported only after the field holds the new value, so anything reading
                    // InternalKey while handling the notification gets the updated key.
                    ReportPropertyChanged("InternalKey");
                    // Last step, after tracking has been told of the change, so an implementation
                    // can rely on the new value being both stored and reported.
                    OnInternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Only the property reads and writes this field; writing it directly would skip the hooks,
        /// the validation and the change reports.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// These partial methods have no body here. When no other part of the partial class
        /// supplies one, calls to them do nothing. They return void, so they can stop a change only
        /// by throwing.
        /// </summary>
        partial void OnInternalKeyChanging(global::System.String value);
        partial void OnInternalKeyChanged();
        
        /// <summary>
        /// There are no comments for NavigationKey in the schema.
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
                    // NavigationKey is validated with true, matching IsNullable=true, so null is
                    // accepted. Changing it from a value to null runs the full sequence and stores
                    // null.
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
        /// There are no comments for BoothNos in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String BoothNos
        {
            get
            {
                return _BoothNos;
            }
            set
            {
                if (_BoothNos != value)
                {
                    OnBoothNosChanging(value);
                    ReportPropertyChanging("BoothNos");
                    // Any string, including null, passes the nullable validation and is stored
                    // unchanged.
                    _BoothNos = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BoothNos");
                    OnBoothNosChanged();
                }
            }
        }
        private global::System.String _BoothNos;
        partial void OnBoothNosChanging(global::System.String value);
        partial void OnBoothNosChanged();
        
        /// <summary>
        /// There are no comments for ExhibitionID in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> ExhibitionID
        {
            get
            {
                return _ExhibitionID;
            }
            set
            {
                // Nullable<Int64> inequality is lifted. Null against 5 is unequal, null against
                // null is equal, and 5 against 5 is equal, so only a real change of value or of
                // presence enters the body.
                if (_ExhibitionID != value)
                {
                    OnExhibitionIDChanging(value);
                    ReportPropertyChanging("ExhibitionID");
                    // The one-argument SetValidValue overload for a nullable value type makes no
                    // null check and no range check. Null and any Int64, negative ones included,
                    // are stored as given.
                    _ExhibitionID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExhibitionID");
                    OnExhibitionIDChanged();
                }
            }
        }
        /// <summary>
        /// Nullable even though the factory takes a plain Int64, so factory-built rows always carry
        /// a value while a setter call can still clear it.
        /// </summary>
        private Nullable<global::System.Int64> _ExhibitionID;
        partial void OnExhibitionIDChanging(Nullable<global::System.Int64> value);
        partial void OnExhibitionIDChanged();
        
        /// <summary>
        /// There are no comments for ExhibitionParentCode in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ExhibitionParentCode
        {
            get
            {
                return _ExhibitionParentCode;
            }
            set
            {
                if (_ExhibitionParentCode != value)
                {
                    OnExhibitionParentCodeChanging(value);
                    ReportPropertyChanging("ExhibitionParentCode");
                    // No trimming or case folding happens, so "ab" and "AB" count as different
                    // values for the inequality test and both are kept exactly.
                    _ExhibitionParentCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ExhibitionParentCode");
                    OnExhibitionParentCodeChanged();
                }
            }
        }
        private global::System.String _ExhibitionParentCode;
        partial void OnExhibitionParentCodeChanging(global::System.String value);
        partial void OnExhibitionParentCodeChanged();
        
        /// <summary>
        /// There are no comments for ExhibitionProductCode in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ExhibitionProductCode
        {
            get
            {
                return _ExhibitionProductCode;
            }
            set
            {
                if (_ExhibitionProductCode != value)
                {
                    // The hook receives the incoming product code while _ExhibitionProductCode
                    // still holds the previous one, so an implementation can compare the two.
                    OnExhibitionProductCodeChanging(value);
                    ReportPropertyChanging("ExhibitionProductCode");
                    _ExhibitionProductCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ExhibitionProductCode");
                    OnExhibitionProductCodeChanged();
                }
            }
        }
        private global::System.String _ExhibitionProductCode;
        partial void OnExhibitionProductCodeChanging(global::System.String value);
        partial void OnExhibitionProductCodeChanged();
        
        /// <summary>
        /// There are no comments for MasterCustomerID in the schema.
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
                    // Unlike SubCustomerID, this identifier is a string, so "007" and "7" are
                    // distinct values and switching between them is reported as a change.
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
        /// There are no comments for Name in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    // Name is nullable here even though it is required by the factory signature;
                    // the factory stores whatever it is given, null included.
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
        /// There are no comments for SubCustomerID in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnSubCustomerIDChanging(value);
                    ReportPropertyChanging("SubCustomerID");
                    // Stored as given with no range check, so 0 and negative numbers are valid
                    // values distinct from null.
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
        /// There are no comments for Status in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String Status
        {
            get
            {
                return _Status;
            }
            set
            {
                if (_Status != value)
                {
                    OnStatusChanging(value);
                    ReportPropertyChanging("Status");
                    // Status is free text; this setter enforces no list of allowed values.
                    _Status = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Status");
                    OnStatusChanged();
                }
            }
        }
        private global::System.String _Status;
        partial void OnStatusChanging(global::System.String value);
        partial void OnStatusChanged();
        
        /// <summary>
        /// There are no comments for ImageURL in the schema.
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
                    // No URL parsing or format check is done; any text, well-formed or not, is
                    // stored.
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
        /// There are no comments for Email in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String Email
        {
            get
            {
                return _Email;
            }
            set
            {
                if (_Email != value)
                {
                    OnEmailChanging(value);
                    ReportPropertyChanging("Email");
                    // No address format check is applied; any string is accepted.
                    _Email = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Email");
                    OnEmailChanged();
                }
            }
        }
        private global::System.String _Email;
        partial void OnEmailChanging(global::System.String value);
        partial void OnEmailChanged();
        
        /// <summary>
        /// There are no comments for Phone in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnPhoneChanging(value);
                    ReportPropertyChanging("Phone");
                    // Stored as raw text, so spacing and punctuation in the number are kept and
                    // take part in the inequality test.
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
        /// There are no comments for WebSiteURL in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String WebSiteURL
        {
            get
            {
                return _WebSiteURL;
            }
            set
            {
                if (_WebSiteURL != value)
                {
                    OnWebSiteURLChanging(value);
                    ReportPropertyChanging("WebSiteURL");
                    // Like ImageURL, accepted without any URL check.
                    _WebSiteURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WebSiteURL");
                    OnWebSiteURLChanged();
                }
            }
        }
        private global::System.String _WebSiteURL;
        partial void OnWebSiteURLChanging(global::System.String value);
        partial void OnWebSiteURLChanged();
        
        /// <summary>
        /// There are no comments for DirectoryDescription in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String DirectoryDescription
        {
            get
            {
                return _DirectoryDescription;
            }
            set
            {
                if (_DirectoryDescription != value)
                {
                    OnDirectoryDescriptionChanging(value);
                    ReportPropertyChanging("DirectoryDescription");
                    // No length check is made here; the whole string is stored.
                    _DirectoryDescription = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DirectoryDescription");
                    OnDirectoryDescriptionChanged();
                }
            }
        }
        private global::System.String _DirectoryDescription;
        partial void OnDirectoryDescriptionChanging(global::System.String value);
        partial void OnDirectoryDescriptionChanged();
        
        /// <summary>
        /// There are no comments for Fax in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    // Fax is tracked independently of Phone, so changing one never reports a
                    // change on the other.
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
        /// There are no comments for Location in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnLocationChanging(value);
                    ReportPropertyChanging("Location");
                    // Location is plain text with no parsing into parts.
                    _Location = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Location");
                    OnLocationChanged();
                }
            }
        }
        private global::System.String _Location;
        partial void OnLocationChanging(global::System.String value);
        partial void OnLocationChanged();
        
        /// <summary>
        /// There are no comments for ExhibitorLogoImageURL in the schema.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String ExhibitorLogoImageURL
        {
            get
            {
                return _ExhibitorLogoImageURL;
            }
            set
            {
                if (_ExhibitorLogoImageURL != value)
                {
                    OnExhibitorLogoImageURLChanging(value);
                    ReportPropertyChanging("ExhibitorLogoImageURL");
                    // Kept separate from ImageURL. Each has its own field, hooks and change
                    // reports, so updating one leaves the other as it was.
                    _ExhibitorLogoImageURL = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ExhibitorLogoImageURL");
                    OnExhibitorLogoImageURLChanged();
                }
            }
        }
        private global::System.String _ExhibitorLogoImageURL;
        partial void OnExhibitorLogoImageURLChanging(global::System.String value);
        partial void OnExhibitorLogoImageURLChanged();

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("Contacts")] 
        [XmlArrayItem(Type=typeof(MobileXbtContact),ElementName="MobileXbtContact")]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetExhibitorDataClassContactsToMobileXbtContact", "MobileXbtContact")]
        public EntityCollection<MobileXbtContact> Contacts
        {
            // XmlSerializer writes this property as a Contacts element wrapping MobileXbtContact
            // elements, and SoapIgnore leaves it out of SOAP-encoded output. Each read asks the
            // relationship manager for the collection held for this relationship and target role.
            // The relationship name and role strings must match the
            // EdmRelationshipNavigationProperty attribute above.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileXbtContact>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDataClassContactsToMobileXbtContact", "MobileXbtContact");
            }
            set
            {
                // Assigning null is ignored rather than clearing Contacts; emptying the collection
                // means removing items through it. A non-null collection is handed to
                // InitializeRelatedCollection, which is how DataContractSerializer, through the
                // DataMember attribute, restores the property.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileXbtContact>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDataClassContactsToMobileXbtContact", "MobileXbtContact", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("Products")] 
        [XmlArrayItem(Type=typeof(MobileXbtProduct),ElementName="MobileXbtProduct")]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetExhibitorDataClassProductsToMobileXbtProduct", "MobileXbtProduct")]
        public EntityCollection<MobileXbtProduct> Products
        {
            // Uses the same mechanism under its own relationship name, so Contacts and Products
            // stay independent and a MobileXbtProduct added here never shows up in Contacts.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileXbtProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDataClassProductsToMobileXbtProduct", "MobileXbtProduct");
            }
            set
            {
                // As with Contacts, null leaves the existing Products collection in place.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileXbtProduct>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDataClassProductsToMobileXbtProduct", "MobileXbtProduct", value);
                }
            }
        }
        
        /// <summary>
        /// An object with key properties that correspond to one of this object's foreign keys
        /// </summary>
        [XmlIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetExhibitorDataOutputExhibitorListToMobileGetExhibitorDataClass", "MobileGetExhibitorDataOutput")]
        [SoapIgnore()]
        public MobileGetExhibitorDataOutput ExhibitorList
        {
            // ExhibitorList here is the single parent MobileGetExhibitorDataOutput, the one end of
            // the relationship whose many end is the collection of the same name on that class.
            // XmlIgnore keeps it out of XmlSerializer output: the parent's collection already
            // nests the rows, and following the back link would loop. DataContract(IsReference =
            // true) lets DataContractSerializer carry the link as a reference instead.
            get
            {
                // Returns the Value of the shared EntityReference, so null means the relationship
                // manager currently holds no parent for this row.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetExhibitorDataOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDataOutputExhibitorListToMobileGetExhibitorDataClass", "MobileGetExhibitorDataOutput").Value;
            }
            // Setting a parent also places this row in that parent's ExhibitorList collection
            // through relationship fix-up, and assigning null removes the row from its current
            // parent.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetExhibitorDataOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDataOutputExhibitorListToMobileGetExhibitorDataClass", "MobileGetExhibitorDataOutput").Value = value;
            }
        }
        /// <summary>
        /// An object with key properties that correspond to one of this object's foreign keys
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<MobileGetExhibitorDataOutput> ExhibitorListReference
        {
            // Exposes the EntityReference itself for callers that need members such as Load,
            // IsLoaded or EntityKey. It reads the same relationship as ExhibitorList above, so a
            // change made through either one shows in both. Browsable(false) hides it from
            // design-time property grids.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetExhibitorDataOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDataOutputExhibitorListToMobileGetExhibitorDataClass", "MobileGetExhibitorDataOutput");
            }
            set
            {
                // Null is ignored. A non-null reference goes to InitializeRelatedReference, which
                // lets a deserializer restore the link through this setter.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetExhibitorDataOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDataOutputExhibitorListToMobileGetExhibitorDataClass", "MobileGetExhibitorDataOutput", value);
                }
            }
        }

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetExhibitorDataInput")]
    [Serializable()]
    [DataContract(IsReference = true)]
    public partial class MobileGetExhibitorDataInput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new MobileGetExhibitorDataInput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="ItemsPerPage">Initial value of the ItemsPerPage property.</param>
        /// <param name="XbtID">Initial value of the XbtID property.</param>
        /// <param name="XbtParentProduct">Initial value of the XbtParentProduct property.</param>
        /// <param name="StartIndex">Initial value of the StartIndex property.</param>
        /// <param name="XbtProductCode">Initial value of the XbtProductCode property.</param>
        /// <param name="LastAccessDate">Initial value of the LastAccessDate property.</param>
        public static MobileGetExhibitorDataInput CreateMobileGetExhibitorDataInput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Int32 ItemsPerPage, global::System.Int64 XbtID, global::System.String XbtParentProduct, global::System.Int32 StartIndex, global::System.String XbtProductCode, global::System.DateTime LastAccessDate)
        {
            // Builds a request through the setters. ItemsPerPage, XbtID, StartIndex and
            // LastAccessDate arrive as plain value types, so an object from this factory has
            // values for all four even though the properties allow null; a later setter call is
            // the only way to clear one.
            MobileGetExhibitorDataInput mobileGetExhibitorDataInput = new MobileGetExhibitorDataInput();
            mobileGetExhibitorDataInput.InternalKey = InternalKey;
            mobileGetExhibitorDataInput.NavigationKey = NavigationKey;
            // Zero is a real value here: ItemsPerPage = 0 differs from the initial null, so it is
            // stored and reported rather than left unset.
            mobileGetExhibitorDataInput.ItemsPerPage = ItemsPerPage;
            mobileGetExhibitorDataInput.XbtID = XbtID;
            mobileGetExhibitorDataInput.XbtParentProduct = XbtParentProduct;
            mobileGetExhibitorDataInput.StartIndex = StartIndex;
            mobileGetExhibitorDataInput.XbtProductCode = XbtProductCode;
            // DateTime.MinValue is stored like any other date; nothing here treats a default date
            // as missing.
            mobileGetExhibitorDataInput.LastAccessDate = LastAccessDate;
            return mobileGetExhibitorDataInput;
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
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // As in the other entities, the false flag rejects null only when a non-null
                    // key is being replaced. InternalKey is the only property of this request
                    // declared non-nullable.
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
        public Nullable<global::System.Int32> ItemsPerPage
        {
            get
            {
                return _ItemsPerPage;
            }
            set
            {
                // Changing ItemsPerPage from null to 20, or from 20 to 25, runs the body.
                // Assigning 20 twice runs it only the first time.
                if (_ItemsPerPage != value)
                {
                    OnItemsPerPageChanging(value);
                    ReportPropertyChanging("ItemsPerPage");
                    // No bounds are applied, so 0 or a negative count is stored unchanged.
                    _ItemsPerPage = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ItemsPerPage");
                    OnItemsPerPageChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _ItemsPerPage;
        partial void OnItemsPerPageChanging(Nullable<global::System.Int32> value);
        partial void OnItemsPerPageChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.Int64> XbtID
        {
            get
            {
                return _XbtID;
            }
            set
            {
                if (_XbtID != value)
                {
                    OnXbtIDChanging(value);
                    ReportPropertyChanging("XbtID");
                    // Stored with no check; nothing links it to ExhibitionID on the row type, and
                    // the two are maintained separately.
                    _XbtID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("XbtID");
                    OnXbtIDChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _XbtID;
        partial void OnXbtIDChanging(Nullable<global::System.Int64> value);
        partial void OnXbtIDChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String XbtParentProduct
        {
            get
            {
                return _XbtParentProduct;
            }
            set
            {
                if (_XbtParentProduct != value)
                {
                    OnXbtParentProductChanging(value);
                    ReportPropertyChanging("XbtParentProduct");
                    // Accepted as any string, null included, with no lookup against other
                    // properties.
                    _XbtParentProduct = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("XbtParentProduct");
                    OnXbtParentProductChanged();
                }
            }
        }
        private global::System.String _XbtParentProduct;
        partial void OnXbtParentProductChanging(global::System.String value);
        partial void OnXbtParentProductChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    OnStartIndexChanging(value);
                    ReportPropertyChanging("StartIndex");
                    // No check ties StartIndex to ItemsPerPage, so any pair of values, negative
                    // ones included, is accepted as given.
                    _StartIndex = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("StartIndex");
                    OnStartIndexChanged();
                }
            }
        }
        private Nullable<global::System.Int32> _StartIndex;
        partial void OnStartIndexChanging(Nullable<global::System.Int32> value);
        partial void OnStartIndexChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String XbtProductCode
        {
            get
            {
                return _XbtProductCode;
            }
            set
            {
                if (_XbtProductCode != value)
                {
                    OnXbtProductCodeChanging(value);
                    ReportPropertyChanging("XbtProductCode");
                    // XbtProductCode is validated as nullable text, like XbtParentProduct, and
                    // compared by value.
                    _XbtProductCode = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("XbtProductCode");
                    OnXbtProductCodeChanged();
                }
            }
        }
        private global::System.String _XbtProductCode;
        partial void OnXbtProductCodeChanging(global::System.String value);
        partial void OnXbtProductCodeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> LastAccessDate
        {
            get
            {
                return _LastAccessDate;
            }
            set
            {
                // The lifted DateTime inequality compares ticks and ignores Kind. A local and a
                // UTC value with the same ticks therefore count as equal, and assigning one over
                // the other reports no change.
                if (_LastAccessDate != value)
                {
                    OnLastAccessDateChanging(value);
                    ReportPropertyChanging("LastAccessDate");
                    // Stored without conversion, so the Kind of the incoming DateTime is kept as
                    // given.
                    _LastAccessDate = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("LastAccessDate");
                    OnLastAccessDateChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _LastAccessDate;
        partial void OnLastAccessDateChanging(Nullable<global::System.DateTime> value);
        partial void OnLastAccessDateChanged();

        #endregion

    }
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityType(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileGetExhibitorDataOutput")]
    [Serializable()]
    [DataContract(IsReference = true)]
    public partial class MobileGetExhibitorDataOutput : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
        #region Factory Method
        /// <summary>
        /// Create a new MobileGetExhibitorDataOutput object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="NoDataFound">Initial value of the NoDataFound property.</param>
        /// <param name="StrAccessDateTime">Initial value of the StrAccessDateTime property.</param>
        /// <param name="AccessDateTime">Initial value of the AccessDateTime property.</param>
        /// <param name="operationResult">Initial value of the operationResult property.</param>
        public static MobileGetExhibitorDataOutput CreateMobileGetExhibitorDataOutput(global::System.String InternalKey, global::System.String NavigationKey, global::System.Boolean NoDataFound, global::System.String StrAccessDateTime, global::System.DateTime AccessDateTime, global::System.Boolean operationResult)
        {
            // Builds a result through the setters. NoDataFound, AccessDateTime and operationResult
            // are plain value types in the factory, so each has a value on the returned object.
            // ExhibitorList starts empty and is filled through its getter.
            MobileGetExhibitorDataOutput mobileGetExhibitorDataOutput = new MobileGetExhibitorDataOutput();
            mobileGetExhibitorDataOutput.InternalKey = InternalKey;
            mobileGetExhibitorDataOutput.NavigationKey = NavigationKey;
            mobileGetExhibitorDataOutput.NoDataFound = NoDataFound;
            // StrAccessDateTime and AccessDateTime are assigned independently, and nothing keeps
            // the text in step with the DateTime. Callers must pass matching values if both are
            // meant to describe the same moment.
            mobileGetExhibitorDataOutput.StrAccessDateTime = StrAccessDateTime;
            mobileGetExhibitorDataOutput.AccessDateTime = AccessDateTime;
            // Note the lower-case property name; its hooks follow it exactly, as
            // OnoperationResultChanging and OnoperationResultChanged.
            mobileGetExhibitorDataOutput.operationResult = operationResult;
            return mobileGetExhibitorDataOutput;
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
                if (_InternalKey != value)
                {
                    OnInternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // Same non-nullable key rule as the other two types: null is rejected only
                    // when replacing a non-null key, and the factory's null-on-new case skips
                    // validation.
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
        public Nullable<global::System.Boolean> NoDataFound
        {
            get
            {
                return _NoDataFound;
            }
            set
            {
                // Nullable<Boolean> has three states. Going from null to false counts as a change
                // and is reported, even though false is the default of a plain bool.
                if (_NoDataFound != value)
                {
                    OnNoDataFoundChanging(value);
                    ReportPropertyChanging("NoDataFound");
                    _NoDataFound = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("NoDataFound");
                    OnNoDataFoundChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _NoDataFound;
        partial void OnNoDataFoundChanging(Nullable<global::System.Boolean> value);
        partial void OnNoDataFoundChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String StrAccessDateTime
        {
            get
            {
                return _StrAccessDateTime;
            }
            set
            {
                if (_StrAccessDateTime != value)
                {
                    OnStrAccessDateTimeChanging(value);
                    ReportPropertyChanging("StrAccessDateTime");
                    // Kept as text without parsing, so any format, or text that is not a date at
                    // all, is accepted.
                    _StrAccessDateTime = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("StrAccessDateTime");
                    OnStrAccessDateTimeChanged();
                }
            }
        }
        private global::System.String _StrAccessDateTime;
        partial void OnStrAccessDateTimeChanging(global::System.String value);
        partial void OnStrAccessDateTimeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public Nullable<global::System.DateTime> AccessDateTime
        {
            get
            {
                return _AccessDateTime;
            }
            set
            {
                // Lifted comparison as for LastAccessDate on the request type: only the tick count
                // decides whether the setter body runs.
                if (_AccessDateTime != value)
                {
                    OnAccessDateTimeChanging(value);
                    ReportPropertyChanging("AccessDateTime");
                    _AccessDateTime = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("AccessDateTime");
                    OnAccessDateTimeChanged();
                }
            }
        }
        private Nullable<global::System.DateTime> _AccessDateTime;
        partial void OnAccessDateTimeChanging(Nullable<global::System.DateTime> value);
        partial void OnAccessDateTimeChanged();
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarProperty(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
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
                    // The reported name keeps the lower-case first letter of the property.
                    // Renaming the property means changing this string, the two hook names and the
                    // member name used for serialization together.
                    ReportPropertyChanging("operationResult");
                    _operationResult = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("operationResult");
                    OnoperationResultChanged();
                }
            }
        }
        private Nullable<global::System.Boolean> _operationResult;
        partial void OnoperationResultChanging(Nullable<global::System.Boolean> value);
        partial void OnoperationResultChanged();

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlArray("ExhibitorList")] 
        [XmlArrayItem(Type=typeof(MobileGetExhibitorDataClass),ElementName="MobileGetExhibitorDataClass")]
        [SoapIgnore]
        [DataMember()]
        [EdmRelationshipNavigationProperty("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileGetExhibitorDataOutputExhibitorListToMobileGetExhibitorDataClass", "MobileGetExhibitorDataClass")]
        public EntityCollection<MobileGetExhibitorDataClass> ExhibitorList
        {
            // This is the many end of the relationship whose one end is
            // MobileGetExhibitorDataClass.ExhibitorList. Adding a row here sets that row's
            // ExhibitorList to this object, and removing it clears the link. XmlSerializer writes
            // it as an ExhibitorList element of MobileGetExhibitorDataClass items, while
            // SoapIgnore keeps it out of SOAP-encoded output.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileGetExhibitorDataClass>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDataOutputExhibitorListToMobileGetExhibitorDataClass", "MobileGetExhibitorDataClass");
            }
            set
            {
                // Null leaves the current collection as it is. A non-null collection is passed to
                // InitializeRelatedCollection, which is how deserialization restores the row list
                // through this setter.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileGetExhibitorDataClass>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileGetExhibitorDataOutputExhibitorListToMobileGetExhibitorDataClass", "MobileGetExhibitorDataClass", value);
                }
            }
        }

        #endregion

    }

    #endregion
    
}

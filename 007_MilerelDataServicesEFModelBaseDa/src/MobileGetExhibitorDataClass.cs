/*
 * Holds one exhibitor record as an Entity Framework entity with a required string key,
 * InternalKey, and nullable scalar fields. Each field is written through a setter that skips
 * unchanged values, reports the change before and after the write, and passes the value through
 * StructuralObject.SetValidValue. The factory fills every field through those same setters. Child
 * contacts and products, and the parent MobileGetExhibitorDataOutput, have no fields here; the
 * relationship manager holds them, and this object's parent link and the parent's ExhibitorList
 * collection are two ends of one relationship. IsReference on the data contract lets that
 * parent-child cycle be serialized.
 */
#pragma warning disable 1591

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileGetExhibitorDataClass")]
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true)]
    [global::System.Serializable()]
    public class MobileGetExhibitorDataClass : global::Milerel.DataServices.Common.Interfaces.BusinessEntity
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
            // A fresh object starts with every backing field null, so each assignment below goes
            // through its setter's change guard against null. Arguments that are themselves null
            // leave the field untouched and raise no notifications.
            MobileGetExhibitorDataClass mobileGetExhibitorDataClass = new MobileGetExhibitorDataClass();
            // Trace for a null InternalKey: the field is already null, so the guard sees no change
            // and SetValidValue is never called. The object is then returned with a null key
            // rather than throwing. A non-null key is stored and reported as changed.
            mobileGetExhibitorDataClass.InternalKey = InternalKey;
            mobileGetExhibitorDataClass.NavigationKey = NavigationKey;
            mobileGetExhibitorDataClass.BoothNos = BoothNos;
            // The Int64 argument converts implicitly to the Nullable<Int64> property, so an object
            // built here always carries an ExhibitionID. Null can only be set later through the
            // property.
            mobileGetExhibitorDataClass.ExhibitionID = ExhibitionID;
            mobileGetExhibitorDataClass.ExhibitionParentCode = ExhibitionParentCode;
            mobileGetExhibitorDataClass.ExhibitionProductCode = ExhibitionProductCode;
            mobileGetExhibitorDataClass.MasterCustomerID = MasterCustomerID;
            mobileGetExhibitorDataClass.Name = Name;
            // The same holds for SubCustomerID: passing 0 compares null against 0, finds a change,
            // and stores 0 rather than leaving the field null.
            mobileGetExhibitorDataClass.SubCustomerID = SubCustomerID;
            mobileGetExhibitorDataClass.Status = Status;
            mobileGetExhibitorDataClass.ImageURL = ImageURL;
            mobileGetExhibitorDataClass.Email = Email;
            mobileGetExhibitorDataClass.Phone = Phone;
            mobileGetExhibitorDataClass.WebSiteURL = WebSiteURL;
            mobileGetExhibitorDataClass.DirectoryDescription = DirectoryDescription;
            mobileGetExhibitorDataClass.Fax = Fax;
            mobileGetExhibitorDataClass.Location = Location;
            // Fields are assigned in parameter order, and each setter touches only its own field,
            // so the order does not change the result.
            mobileGetExhibitorDataClass.ExhibitorLogoImageURL = ExhibitorLogoImageURL;
            // The object is only constructed and filled here; nothing in this method attaches it
            // to a context or relates it to contacts, products or a parent output.
            return mobileGetExhibitorDataClass;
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
            // InternalKey is the entity key (EntityKeyProperty=true) and the only scalar property
            // of this type declared non-nullable.
            get { return _InternalKey; }
            set
            {
                // String != compares contents, so assigning text equal to the current value
                // returns early with no notifications. Only a real change reaches the three steps
                // below.
                if (_InternalKey != value)
                {
                    // The change is announced before the field is written and confirmed after it,
                    // so a listener reading the property during the Changing report still sees the
                    // old value. Swapping the write and the first report would show listeners the
                    // new value too early.
                    ReportPropertyChanging("InternalKey");
                    // With isNullable false, SetValidValue throws on null. Trace: current key "A",
                    // new value null; the guard sees a change, ReportPropertyChanging runs,
                    // SetValidValue throws, the field keeps "A", and ReportPropertyChanged is
                    // never raised.
                    _InternalKey = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing store for the key; writing it directly bypasses the guard, the null check and
        /// both change reports.
        /// </summary>
        private global::System.String _InternalKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String NavigationKey
        {
            get { return _NavigationKey; }
            set
            {
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // From here on every string property passes true, so SetValidValue accepts
                    // null, and assigning null clears the value with the usual pair of reports.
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
        public global::System.String BoothNos
        {
            get { return _BoothNos; }
            set
            {
                // BoothNos is held as one string; nothing in this setter splits, trims or
                // otherwise checks its contents.
                if (_BoothNos != value)
                {
                    ReportPropertyChanging("BoothNos");
                    _BoothNos = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("BoothNos");
                }
            }
        }
        private global::System.String _BoothNos;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int64> ExhibitionID
        {
            get { return _ExhibitionID; }
            set
            {
                // For Nullable<Int64> the != operator is lifted: null against null is equal, null
                // against 5 differs, and 5 against 5 is equal. So clearing an ID that is already
                // null raises nothing, while setting 5 over null raises both reports.
                if (_ExhibitionID != value)
                {
                    ReportPropertyChanging("ExhibitionID");
                    // The overload for nullable value types takes no nullability flag, so null is
                    // accepted here even though the factory never passes it.
                    _ExhibitionID = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ExhibitionID");
                }
            }
        }
        private global::System.Nullable<global::System.Int64> _ExhibitionID;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ExhibitionParentCode
        {
            get { return _ExhibitionParentCode; }
            set
            {
                if (_ExhibitionParentCode != value)
                {
                    ReportPropertyChanging("ExhibitionParentCode");
                    // ExhibitionParentCode and ExhibitionProductCode are separate strings: setting
                    // one never touches the other, and neither is checked against ExhibitionID.
                    _ExhibitionParentCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ExhibitionParentCode");
                }
            }
        }
        private global::System.String _ExhibitionParentCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ExhibitionProductCode
        {
            get { return _ExhibitionProductCode; }
            set
            {
                if (_ExhibitionProductCode != value)
                {
                    ReportPropertyChanging("ExhibitionProductCode");
                    _ExhibitionProductCode = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ExhibitionProductCode");
                }
            }
        }
        private global::System.String _ExhibitionProductCode;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String MasterCustomerID
        {
            get { return _MasterCustomerID; }
            set
            {
                if (_MasterCustomerID != value)
                {
                    ReportPropertyChanging("MasterCustomerID");
                    // MasterCustomerID is a string while SubCustomerID is a nullable Int32; no
                    // code here relates the two values.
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
        public global::System.String Name
        {
            get { return _Name; }
            set
            {
                if (_Name != value)
                {
                    // The literal passed to both reports must stay equal to the property name,
                    // since listeners identify the changed property by this string. Renaming the
                    // property without updating it leaves them receiving a name that no longer
                    // exists.
                    ReportPropertyChanging("Name");
                    _Name = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                }
            }
        }
        private global::System.String _Name;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Nullable<global::System.Int32> SubCustomerID
        {
            get { return _SubCustomerID; }
            set
            {
                // The comparison is lifted here too: a current 0 and a new null differ, so setting
                // null over 0 clears the field and raises both reports.
                if (_SubCustomerID != value)
                {
                    ReportPropertyChanging("SubCustomerID");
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
        public global::System.String Status
        {
            get { return _Status; }
            set
            {
                // As far as this setter goes, Status is free text; no set of allowed values is
                // enforced.
                if (_Status != value)
                {
                    ReportPropertyChanging("Status");
                    _Status = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Status");
                }
            }
        }
        private global::System.String _Status;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ImageURL
        {
            get { return _ImageURL; }
            set
            {
                if (_ImageURL != value)
                {
                    ReportPropertyChanging("ImageURL");
                    // ImageURL and ExhibitorLogoImageURL further down are independent strings, and
                    // neither setter checks that the text is a well-formed URL.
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
        public global::System.String Email
        {
            get { return _Email; }
            set
            {
                if (_Email != value)
                {
                    ReportPropertyChanging("Email");
                    // Email, Phone and Fax are stored as given. SetValidValue only checks for
                    // null, which it allows here, so no format or length rule applies.
                    _Email = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Email");
                }
            }
        }
        private global::System.String _Email;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Phone
        {
            get { return _Phone; }
            set
            {
                if (_Phone != value)
                {
                    ReportPropertyChanging("Phone");
                    _Phone = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Phone");
                }
            }
        }
        private global::System.String _Phone;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String WebSiteURL
        {
            get { return _WebSiteURL; }
            set
            {
                if (_WebSiteURL != value)
                {
                    ReportPropertyChanging("WebSiteURL");
                    _WebSiteURL = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("WebSiteURL");
                }
            }
        }
        private global::System.String _WebSiteURL;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String DirectoryDescription
        {
            get { return _DirectoryDescription; }
            set
            {
                if (_DirectoryDescription != value)
                {
                    ReportPropertyChanging("DirectoryDescription");
                    // SetValidValue imposes no length limit, so a description of any length is
                    // stored as given.
                    _DirectoryDescription = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("DirectoryDescription");
                }
            }
        }
        private global::System.String _DirectoryDescription;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Fax
        {
            get { return _Fax; }
            set
            {
                if (_Fax != value)
                {
                    ReportPropertyChanging("Fax");
                    _Fax = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Fax");
                }
            }
        }
        private global::System.String _Fax;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Location
        {
            get { return _Location; }
            set
            {
                if (_Location != value)
                {
                    ReportPropertyChanging("Location");
                    // Location is a single free-text string with no structure imposed here; null
                    // clears it like the other nullable strings.
                    _Location = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Location");
                }
            }
        }
        private global::System.String _Location;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String ExhibitorLogoImageURL
        {
            get { return _ExhibitorLogoImageURL; }
            set
            {
                if (_ExhibitorLogoImageURL != value)
                {
                    ReportPropertyChanging("ExhibitorLogoImageURL");
                    // A null logo URL is stored as null, and it is reported as a change only if a
                    // value was set before.
                    _ExhibitorLogoImageURL = global::System.Data.Objects.DataClasses.StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("ExhibitorLogoImageURL");
                }
            }
        }
        /// <summary>
        /// This is the last scalar backing field; the relationship properties below have no fields
        /// and live entirely in the relationship manager.
        /// </summary>
        private global::System.String _ExhibitorLogoImageURL;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayAttribute("Contacts")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="MobileXbtContact", Type=typeof(MobileXbtContact))]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetExhibitorDataClassContactsToMobileXbtContact", "MobileXbtContact")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<MobileXbtContact> Contacts
        {
            // Contacts has no backing field. The getter asks the relationship manager for the
            // collection at the MobileXbtContact end of the named relationship, so contacts added
            // or loaded through that manager show up here. XmlSerializer writes it as a Contacts
            // element holding MobileXbtContact items.
            get
            {
                // The relationship name here is the attribute's namespace joined to its
                // relationship name with a dot. Both this string and the role name must keep
                // matching the model, or the manager cannot find the relationship.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileXbtContact>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDataClassContactsToMobileXbtContact", "MobileXbtContact");
            }
            // The DataMember attribute lets data-contract deserialization assign this property. A
            // null assignment is ignored, leaving the current collection in place; a non-null one
            // is handed to InitializeRelatedCollection.
            set
            {
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileXbtContact>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDataClassContactsToMobileXbtContact", "MobileXbtContact", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlArrayAttribute("Products")]
        [global::System.Xml.Serialization.XmlArrayItemAttribute(ElementName="MobileXbtProduct", Type=typeof(MobileXbtProduct))]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetExhibitorDataClassProductsToMobileXbtProduct", "MobileXbtProduct")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityCollection<MobileXbtProduct> Products
        {
            // Products uses the same lookup as Contacts, but on a separate relationship with the
            // MobileXbtProduct end. XmlSerializer writes it as a Products element holding
            // MobileXbtProduct items.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<MobileXbtProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDataClassProductsToMobileXbtProduct", "MobileXbtProduct");
            }
            set
            {
                // The same null rule as Contacts applies: assigning null is a no-op.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<MobileXbtProduct>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDataClassProductsToMobileXbtProduct", "MobileXbtProduct", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnore()]
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetExhibitorDataOutputExhibitorListToMobileGetExhibitorDataClass", "MobileGetExhibitorDataOutput")]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public MobileGetExhibitorDataOutput ExhibitorList
        {
            // The parent link returns the Value of the reference at the
            // MobileGetExhibitorDataOutput end, which is null when no parent is related. It shares
            // its relationship name with MobileGetExhibitorDataOutput.ExhibitorList, so adding
            // this object to a parent's collection makes this property return that parent.
            // XmlIgnore keeps XML serialization from walking back up to the parent, whose
            // collection would lead down to this object again.
            get
            {
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetExhibitorDataOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDataOutputExhibitorListToMobileGetExhibitorDataClass", "MobileGetExhibitorDataOutput").Value;
            }
            // Unlike the collection setters, this one has no null check. The value goes straight
            // to EntityReference.Value, so assigning null removes the link to the parent, and a
            // new parent replaces the old one.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetExhibitorDataOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDataOutputExhibitorListToMobileGetExhibitorDataClass", "MobileGetExhibitorDataOutput").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [global::System.ComponentModel.Browsable(false)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.Data.Objects.DataClasses.EntityReference<MobileGetExhibitorDataOutput> ExhibitorListReference
        {
            get
            {
                // This returns the reference object itself rather than its Value, which gives
                // access to the related end's EntityKey and to Load. Browsable(false) hides it
                // from designer property grids.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileGetExhibitorDataOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDataOutputExhibitorListToMobileGetExhibitorDataClass", "MobileGetExhibitorDataOutput");
            }
            set
            {
                // As with the collections, a null reference is ignored and a non-null one is
                // handed to InitializeRelatedReference, which is how data-contract deserialization
                // restores it.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileGetExhibitorDataOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDataOutputExhibitorListToMobileGetExhibitorDataClass", "MobileGetExhibitorDataOutput", value);
                }
            }
        }

        #endregion

    }
    
    #endregion

    
}

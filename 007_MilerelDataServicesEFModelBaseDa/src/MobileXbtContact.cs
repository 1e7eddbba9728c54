/*
 * Defines an Entity Framework entity for one contact record. It carries a required InternalKey,
 * optional NavigationKey, EMail, Fax, Name, Phone and Type strings, and a nullable 64-bit ID. It
 * also has two single-valued links, one to a MobileGetExhibitorDataClass and one to a
 * MobileGetExhibitorDetailOutput. Every scalar setter skips equal values and otherwise runs a
 * partial Changing hook, ReportPropertyChanging, a validated store, ReportPropertyChanged and a
 * partial Changed hook. Each link is exposed twice, as the entity and as its EntityReference, and
 * both members reach the same reference through the relationship manager. Warning 1591 on missing
 * doc comments is disabled for the file and restored at its end.
 */
#pragma warning disable 1591

using System;
using System.Data.Objects.DataClasses;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// Class for type MobileXbtContact
    /// </summary>
    [global::System.Runtime.Serialization.DataContractAttribute(IsReference=true), global::System.Serializable()]
    [global::System.Data.Objects.DataClasses.EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileXbtContact")]
    public partial class MobileXbtContact : Milerel.DataServices.Common.Interfaces.BusinessEntity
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
            // Eight values are assigned through their setters in parameter order, so each gets the
            // same checks and reports as a later change would. InternalKey comes first, so a null
            // key throws before any contact detail is stored.
            MobileXbtContact mobileXbtContact = new MobileXbtContact();
            mobileXbtContact.InternalKey = InternalKey;
            mobileXbtContact.NavigationKey = NavigationKey;
            mobileXbtContact.EMail = EMail;
            // ID arrives as a plain Int64 and converts implicitly to Nullable<long>, so a contact
            // built here always starts with an ID, such as 42 stored as a present value rather
            // than null. Only the setter can later clear it.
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
        /// There are no comments for Property InternalKey in the schema.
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
                // Value comparison: re-assigning the current key string raises no hooks and no
                // reports.
                if (_InternalKey != value)
                {
                    // Runs before anything is reported. If an implementation throws, the field and
                    // the tracker are untouched.
                    OninternalKeyChanging(value);
                    ReportPropertyChanging("InternalKey");
                    // The false flag forbids null for this key member; SetValidValue throws and
                    // the old key stays in the field.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                    OninternalKeyChanged();
                }
            }
        }
        /// <summary>
        /// Backing store for the entity key; in this class only the InternalKey property touches
        /// it.
        /// </summary>
        private global::System.String _InternalKey;
        /// <summary>
        /// These hooks have no body here; without an implementing part of the class, the compiler
        /// removes the calls.
        /// </summary>
        partial void OninternalKeyChanging(global::System.String value);
        partial void OninternalKeyChanged();
    
        /// <summary>
        /// There are no comments for Property NavigationKey in the schema.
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
                // On a fresh object the field is null, so assigning null here is skipped, while
                // any text passes and is reported.
                if (_NavigationKey != value)
                {
                    OnNavigationKeyChanging(value);
                    ReportPropertyChanging("NavigationKey");
                    // The true flag permits clearing the navigation key to null.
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
        /// There are no comments for Property EMail in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String EMail
        {
            get
            {
                return _EMail;
            }
            set
            {
                // Equal e-mail strings are skipped, so re-assigning the current address raises no
                // reports.
                if (_EMail != value)
                {
                    OnEMailChanging(value);
                    ReportPropertyChanging("EMail");
                    // Nullable store, matching IsNullable=true on the attribute.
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
        /// There are no comments for Property ID in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Nullable<global::System.Int64> ID
        {
            get
            {
                return _ID;
            }
            set
            {
                // Lifted comparison on Nullable<long>: null versus 0 counts as a change, so
                // assigning 0 to a fresh object is reported. Assigning 7 over 7 is not.
                if (_ID != value)
                {
                    OnIDChanging(value);
                    ReportPropertyChanging("ID");
                    // The nullable value-type overload takes no flag and stores null as given.
                    _ID = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("ID");
                    OnIDChanged();
                }
            }
        }
        private Nullable<global::System.Int64> _ID;
        partial void OnIDChanging(Nullable<global::System.Int64> value);
        partial void OnIDChanged();
    
        /// <summary>
        /// There are no comments for Property Fax in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Fax
        {
            get
            {
                return _Fax;
            }
            set
            {
                // Same string guard as the other contact fields.
                if (_Fax != value)
                {
                    OnFaxChanging(value);
                    ReportPropertyChanging("Fax");
                    // Fax may be null.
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
        /// There are no comments for Property Name in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Name
        {
            get
            {
                return _Name;
            }
            set
            {
                // Only a differing name reaches the hooks and the tracker.
                if (_Name != value)
                {
                    OnNameChanging(value);
                    ReportPropertyChanging("Name");
                    // Null is allowed for Name.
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
        /// There are no comments for Property Phone in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public global::System.String Phone
        {
            get
            {
                return _Phone;
            }
            set
            {
                // Same change guard as the other strings.
                if (_Phone != value)
                {
                    OnPhoneChanging(value);
                    ReportPropertyChanging("Phone");
                    // Phone may be stored as null.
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
        /// There are no comments for Property Type in the schema.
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
                // Re-assigning the current Type string does nothing.
                if (_Type != value)
                {
                    OnTypeChanging(value);
                    ReportPropertyChanging("Type");
                    // Null is accepted, in line with the attribute.
                    _Type = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Type");
                    OnTypeChanged();
                }
            }
        }
        private global::System.String _Type;
        /// <summary>
        /// Another part of this class can implement OnTypeChanging to check the incoming value;
        /// throwing there stops the change before it is reported.
        /// </summary>
        partial void OnTypeChanging(global::System.String value);
        partial void OnTypeChanged();

        #endregion

        #region Navigation Properties
    
        /// <summary>
        /// There are no comments for Contacts in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetExhibitorDataClassContactsToMobileXbtContact", "MobileGetExhibitorDataClass")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDataClass Contacts
        {
            get
            {
                // Reads Value from the reference for the Contacts relationship and
                // MobileGetExhibitorDataClass role. It is null until a related entity is set or
                // loaded. XML and SOAP serialization skip this property; DataContract
                // serialization includes it.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDataClass>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDataClassContactsToMobileXbtContact", "MobileGetExhibitorDataClass").Value;
            }
            // Assigning an entity links this contact to it; assigning null removes the link on
            // this end.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDataClass>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDataClassContactsToMobileXbtContact", "MobileGetExhibitorDataClass").Value = value;
            }
        }
        /// <summary>
        /// There are no comments for Contacts in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDataClass> ContactsReference
        {
            get
            {
                // Returns the EntityReference itself, the same object whose Value the Contacts
                // property reads, so callers can load it or read its key.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDataClass>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDataClassContactsToMobileXbtContact", "MobileGetExhibitorDataClass");
            }
            set
            {
                // A null assignment is ignored and the existing reference stays. A non-null
                // reference is bound to this entity by InitializeRelatedReference under the
                // Contacts relationship and role.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDataClass>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDataClassContactsToMobileXbtContact", "MobileGetExhibitorDataClass", value);
                }
            }
        }
        /// <summary>
        /// There are no comments for XBTContacts in the schema.
        /// </summary>
        [global::System.Data.Objects.DataClasses.EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileGetExhibitorDetailOutputXBTContactsToMobileXbtContact", "MobileGetExhibitorDetailOutput")]
        [global::System.Xml.Serialization.XmlIgnoreAttribute()]
        [global::System.Xml.Serialization.SoapIgnoreAttribute()]
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        public Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDetailOutput XBTContacts
        {
            get
            {
                // XBTContacts uses its own relationship and the MobileGetExhibitorDetailOutput
                // role, independent of Contacts, so a contact can be linked through either, both
                // or neither. The result is null when nothing is set or loaded.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDetailOutputXBTContactsToMobileXbtContact", "MobileGetExhibitorDetailOutput").Value;
            }
            // Replacing or clearing this link leaves the Contacts link as it was.
            set
            {
                ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDetailOutputXBTContactsToMobileXbtContact", "MobileGetExhibitorDetailOutput").Value = value;
            }
        }
        /// <summary>
        /// There are no comments for XBTContacts in the schema.
        /// </summary>
        [global::System.Runtime.Serialization.DataMemberAttribute()]
        [global::System.ComponentModel.BrowsableAttribute(false)]
        public global::System.Data.Objects.DataClasses.EntityReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDetailOutput> XBTContactsReference
        {
            get
            {
                // Same EntityReference that XBTContacts reads through, returned without resolving
                // Value.
                return ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDetailOutputXBTContactsToMobileXbtContact", "MobileGetExhibitorDetailOutput");
            }
            set
            {
                // As with ContactsReference, null is ignored, and a non-null reference is tied to
                // this entity through InitializeRelatedReference.
                if ((value != null))
                {
                    ((global::System.Data.Objects.DataClasses.IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDetailOutput>("Milerel.DataServices.EF.Model.Base.DataModel.MobileGetExhibitorDetailOutputXBTContactsToMobileXbtContact", "MobileGetExhibitorDetailOutput", value);
                }
            }
        }

        #endregion
    
    }
    
    #endregion
    
}

#pragma warning restore 1591

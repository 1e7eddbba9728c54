/*
 * Defines an Entity Framework entity for a company contact linked to a full profile, holding a
 * key, a navigation key, master and sub customer ids, name, email and phone, all as strings. Every
 * setter compares the new value against its backing field, then brackets the write with
 * ReportPropertyChanging and ReportPropertyChanged so change tracking records the old and new
 * values. The single reference, CompanyContact, reaches a MobileFullProfile through the
 * relationship manager. CreateMobileCompanyContact fills a new instance by calling those same
 * setters.
 */
namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Contexts
    
    using System;
    using System.ComponentModel;
    using System.Data.EntityClient;
    using System.Data.Objects;
    using System.Data.Objects.DataClasses;
    using System.Runtime.Serialization;
    using System.Xml.Serialization;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileCompanyContact")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileCompanyContact : Milerel.DataServices.Common.Interfaces.BusinessEntity
    {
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
                return _InternalKey;
            }
            set
            {
                // An equal string skips the notifications, so reassigning the current key is
                // harmless. A different key reaches ReportPropertyChanging, where the framework
                // rejects a key change on a tracked entity that is not in the Added state.
                if (_InternalKey != value)
                {
                    ReportPropertyChanging("InternalKey");
                    // The false flag refuses null: SetValidValue throws rather than store a null
                    // key.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Null on a new instance until a key is assigned; the factory always assigns one.
        /// </summary>
        private string _InternalKey;
        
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
                if (_NavigationKey != value)
                {
                    ReportPropertyChanging("NavigationKey");
                    // The true flag allows null, so clearing NavigationKey is tracked like any
                    // other change.
                    _NavigationKey = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("NavigationKey");
                }
            }
        }
        private string _NavigationKey;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string MasterCustomerId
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
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private string _MasterCustomerId;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string SubCustomerId
        {
            get
            {
                return _SubCustomerId;
            }
            set
            {
                if (_SubCustomerId != value)
                {
                    ReportPropertyChanging("SubCustomerId");
                    // Kept as text here, while MobileContactActivity stores a column of the same
                    // name as a nullable int, so values move between the two only with conversion.
                    _SubCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private string _SubCustomerId;
        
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
                if (_Name != value)
                {
                    ReportPropertyChanging("Name");
                    _Name = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                }
            }
        }
        private string _Name;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string Email
        {
            get
            {
                return _Email;
            }
            set
            {
                if (_Email != value)
                {
                    ReportPropertyChanging("Email");
                    // The address is stored exactly as given; this setter does no format check.
                    _Email = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Email");
                }
            }
        }
        private string _Email;
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public string Phone
        {
            get
            {
                return _Phone;
            }
            set
            {
                if (_Phone != value)
                {
                    ReportPropertyChanging("Phone");
                    _Phone = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Phone");
                }
            }
        }
        private string _Phone;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [DataMemberAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileFullProfileCompanyContactToMobileCompanyContact", "MobileFullProfile")]
        public MobileFullProfile CompanyContact
        {
            get
            {
                // The reference is found by full relationship name and the MobileFullProfile role.
                // Value is the profile this contact hangs under, or null when none is attached to
                // this reference.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileCompanyContactToMobileCompanyContact", "MobileFullProfile").Value;
            }
            // Assigning a profile, or null, updates this relationship end. XmlIgnore and
            // SoapIgnore keep XML serializers from following the link back into the profile, while
            // the data contract still carries it.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileCompanyContactToMobileCompanyContact", "MobileFullProfile").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileFullProfile> CompanyContactReference
        {
            get
            {
                // Exposes the EntityReference itself, so callers can check IsLoaded, call Load or
                // read EntityKey without reaching the profile.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileCompanyContactToMobileCompanyContact", "MobileFullProfile");
            }
            set
            {
                // Null is ignored and leaves the current reference in place. A non-null reference,
                // for example one rebuilt by data-contract deserialization, is attached through
                // InitializeRelatedReference.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileCompanyContactToMobileCompanyContact", "MobileFullProfile", value);
                }
            }
        }

        #endregion

        #region Factory Method
        
        /// <summary>
        /// Create a new MobileCompanyContact object.
        /// </summary>
        /// <param name="InternalKey">Initial value of the InternalKey property.</param>
        /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
        /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
        /// <param name="Name">Initial value of the Name property.</param>
        /// <param name="Email">Initial value of the Email property.</param>
        /// <param name="Phone">Initial value of the Phone property.</param>
        public static MobileCompanyContact CreateMobileCompanyContact(global::System.String InternalKey, global::System.String NavigationKey, global::System.String MasterCustomerId, global::System.String SubCustomerId, global::System.String Name, global::System.String Email, global::System.String Phone)
        {
            // All fields start null, so a null argument for a nullable column matches its field
            // and fires no notifications, while any non-null argument does.
            MobileCompanyContact mobileCompanyContact = new MobileCompanyContact();
            // Throws through SetValidValue when InternalKey is null, so the factory never returns
            // a contact without a key.
            mobileCompanyContact.InternalKey = InternalKey;
            mobileCompanyContact.NavigationKey = NavigationKey;
            mobileCompanyContact.MasterCustomerId = MasterCustomerId;
            mobileCompanyContact.SubCustomerId = SubCustomerId;
            mobileCompanyContact.Name = Name;
            mobileCompanyContact.Email = Email;
            mobileCompanyContact.Phone = Phone;
            // Returned without a profile; CompanyContact has to be assigned separately.
            return mobileCompanyContact;
        }

        #endregion

    }
    
    #endregion
    
}

/*
 * Models one contact of a company profile as a change-tracked entity with a key, customer
 * identifiers, a name, an email and a phone number, plus a link back to a full profile object.
 * Scalar setters store a value only when it differs from the current one, raising the inherited
 * changing and changed notifications around the write and passing strings through
 * StructuralObject.SetValidValue. The CompanyContact pair reads and writes the profile link
 * through the relationship manager under one relationship name. CreateMobileCompanyContact builds
 * an instance by calling the seven scalar setters in order.
 */
using System;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using System.ComponentModel;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileCompanyContact")]
    [Serializable()]
    [DataContractAttribute(IsReference=true)]
    public class MobileCompanyContact : BusinessEntity
    {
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
            // Fields start as null, so each setter below raises notifications only for a non-null
            // argument.
            MobileCompanyContact mobileCompanyContact = new MobileCompanyContact();
            // A null key passes here without an exception, because null equals the starting null
            // and the setter returns before SetValidValue.
            mobileCompanyContact.InternalKey = InternalKey;
            mobileCompanyContact.NavigationKey = NavigationKey;
            mobileCompanyContact.MasterCustomerId = MasterCustomerId;
            // Unlike the activity entity, SubCustomerId is a string here, so no number conversion
            // or range check applies.
            mobileCompanyContact.SubCustomerId = SubCustomerId;
            mobileCompanyContact.Name = Name;
            mobileCompanyContact.Email = Email;
            mobileCompanyContact.Phone = Phone;
            return mobileCompanyContact;
        }

        #endregion
        #region Primitive Properties

        /// <summary>
        /// No Metadata Documentation available.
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
                // Comparison is by string content; setting the same text again is a no-op with no
                // notifications.
                if (_InternalKey != value)
                {
                    // Changing is raised before the write so listeners still see the old key.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw on null; the old key then stays and
                    // Changed is never raised for this attempt.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; it has no default besides null.
        /// </summary>
        private global::System.String _InternalKey;

        /// <summary>
        /// No Metadata Documentation available.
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
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String MasterCustomerId
        {
            get
            {
                return _MasterCustomerId;
            }
            set
            {
                // Changing MasterCustomerId does not change SubCustomerId; the two are stored
                // independently.
                if (_MasterCustomerId != value)
                {
                    ReportPropertyChanging("MasterCustomerId");
                    // Passing true lets the identifier be cleared to null without an exception.
                    _MasterCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("MasterCustomerId");
                }
            }
        }
        private global::System.String _MasterCustomerId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMember()]
        public global::System.String SubCustomerId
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
                    _SubCustomerId = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("SubCustomerId");
                }
            }
        }
        private global::System.String _SubCustomerId;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("Name");
                    // Name is stored as given, with no trimming, so " Ann" and "Ann" count as
                    // different values and both raise notifications.
                    _Name = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Name");
                }
            }
        }
        private global::System.String _Name;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("Email");
                    // The email text is not checked for format; any string or null is stored.
                    _Email = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Email");
                }
            }
        }
        private global::System.String _Email;

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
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
                    ReportPropertyChanging("Phone");
                    // Phone is kept as text, so leading zeros and separators survive unchanged.
                    _Phone = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Phone");
                }
            }
        }
        /// <summary>
        /// Backing field for Phone, null until set.
        /// </summary>
        private global::System.String _Phone;

        #endregion
        #region Navigation Properties
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileFullProfileCompanyContactToMobileCompanyContact", "MobileFullProfile")]
        [XmlIgnore()]
        [SoapIgnore()]
        [DataMember()]
        public MobileFullProfile CompanyContact
        {
            get
            {
                // Looks up the related profile by relationship name and the MobileFullProfile
                // role; Value is null when this contact has no profile related.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileCompanyContactToMobileCompanyContact", "MobileFullProfile").Value;
            }
            // Assigning a profile links this contact to it, and assigning null removes that link.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileCompanyContactToMobileCompanyContact", "MobileFullProfile").Value = value;
            }
        }

        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMember()]
        public EntityReference<MobileFullProfile> CompanyContactReference
        {
            get
            {
                // Returns the reference object itself, which carries the related end and its key,
                // rather than the profile entity.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileCompanyContactToMobileCompanyContact", "MobileFullProfile");
            }
            set
            {
                // A null value is ignored, so the existing reference is kept and only a real
                // reference is handed to the relationship manager.
                if ((value != null))
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileFullProfileCompanyContactToMobileCompanyContact", "MobileFullProfile", value);
                }
            }
        }

        #endregion
    }
}

/*
 * Defines an Entity Framework entity that holds one string-keyed record with an id, value, type,
 * description and two flags. It links the record to profiles through five separate associations,
 * each referring to at most one MobileBaseProfile or MobileFullProfile. CreateMobileNameValues
 * routes every argument through the public setters, so construction follows the same
 * change-tracking path as later edits. Each scalar setter compares the old and new values, wraps
 * the store in inherited change notifications, and checks nullability with
 * StructuralObject.SetValidValue. Navigation properties keep no fields; they read and write state
 * held by the RelationshipManager, keyed by association and role name strings.
 */
using System;
using System.ComponentModel;
using System.Data.Objects.DataClasses;
using System.Runtime.Serialization;
using System.Xml.Serialization;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.Base.DataModel
{
    #region Entities
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.Base.DataModel", Name="MobileNameValues")]
    [DataContractAttribute(IsReference=true)]
    [Serializable()]
    public class MobileNameValues : BusinessEntity
    {
        #region Factory Method
        
        /// <summary>
        /// Create a new MobileNameValues object.
        /// </summary>
        /// <param name="internalKey">Initial value of the InternalKey property.</param>
        /// <param name="navigationKey">Initial value of the NavigationKey property.</param>
        /// <param name="id">Initial value of the Id property.</param>
        /// <param name="value">Initial value of the Value property.</param>
        /// <param name="type">Initial value of the Type property.</param>
        /// <param name="primary">Initial value of the Primary property.</param>
        /// <param name="markForDelete">Initial value of the MarkForDelete property.</param>
        /// <param name="typeDesc">Initial value of the TypeDesc property.</param>
        public static MobileNameValues CreateMobileNameValues(global::System.String internalKey, global::System.String navigationKey, global::System.String id, global::System.String value, global::System.String type, global::System.Boolean primary, global::System.Boolean markForDelete, global::System.String typeDesc)
        {
            // A fresh entity starts with every field null and both flags null. A null argument
            // therefore fails the setter's inequality test and the setter does nothing. For
            // internalKey this means a null key simply stays null, because SetValidValue is never
            // reached and so cannot reject it.
            MobileNameValues mobileNameValues = new MobileNameValues();
            mobileNameValues.InternalKey = internalKey;
            mobileNameValues.NavigationKey = navigationKey;
            mobileNameValues.Id = id;
            mobileNameValues.Value = value;
            mobileNameValues.Type = type;
            // primary and markForDelete arrive as non-nullable bool and are lifted to bool?, so
            // the factory always leaves these two flags non-null. For example, passing false
            // compares null with false, finds them different, and reports a change.
            mobileNameValues.Primary = primary;
            mobileNameValues.MarkForDelete = markForDelete;
            mobileNameValues.TypeDesc = typeDesc;
            return mobileNameValues;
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
            // InternalKey is the entity key, the only property marked EntityKeyProperty=true and
            // IsNullable=false.
            set
            {
                // String inequality compares contents ordinally. Assigning an equal string, even a
                // different instance, returns without raising notifications, so the property is
                // not recorded as modified.
                if (_InternalKey != value)
                {
                    // The changing notification must come before the field is overwritten so the
                    // tracker can see the original value; the changed notification after the store
                    // records the new one.
                    ReportPropertyChanging("InternalKey");
                    // Passing false makes SetValidValue throw a ConstraintException for null,
                    // which keeps the key column non-null. This check only runs when the new value
                    // differs from the current one.
                    _InternalKey = StructuralObject.SetValidValue(value, false);
                    ReportPropertyChanged("InternalKey");
                }
            }
        }
        /// <summary>
        /// Backing field for the entity key; it stays null until a non-null value is assigned.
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
                    ReportPropertyChanging("NavigationKey");
                    // Passing true allows null, matching IsNullable=true. Clearing NavigationKey
                    // from a string to null is accepted and reported as a change.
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
        public global::System.String Id
        {
            get
            {
                return _Id;
            }
            set
            {
                if (_Id != value)
                {
                    ReportPropertyChanging("Id");
                    // Id is an ordinary nullable column, distinct from the key InternalKey.
                    // Nothing here stops two entities from sharing the same Id or from leaving it
                    // null.
                    _Id = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Id");
                }
            }
        }
        private global::System.String _Id;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String Value
        {
            get
            {
                return _Value;
            }
            set
            {
                if (_Value != value)
                {
                    ReportPropertyChanging("Value");
                    // Null is allowed. Setting "a" twice in a row reports only the first
                    // assignment, because the second finds the values equal.
                    _Value = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("Value");
                }
            }
        }
        private global::System.String _Value;
    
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
                if (_Type != value)
                {
                    ReportPropertyChanging("Type");
                    // Type and TypeDesc are independent columns; setting one never updates the
                    // other.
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
        public global::System.Boolean? Primary
        {
            get
            {
                return _Primary;
            }
            set
            {
                // The lifted comparison on bool? treats two nulls as equal and treats null as
                // different from false. Going from null to false fires both notifications, while
                // assigning null over null does nothing.
                if (_Primary != value)
                {
                    ReportPropertyChanging("Primary");
                    // The nullable overload of SetValidValue takes no nullability flag, so null is
                    // accepted here.
                    _Primary = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("Primary");
                }
            }
        }
        private global::System.Boolean? _Primary;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.Boolean? MarkForDelete
        {
            get
            {
                return _MarkForDelete;
            }
            set
            {
                if (_MarkForDelete != value)
                {
                    ReportPropertyChanging("MarkForDelete");
                    // The flag is only stored; nothing in this class deletes or detaches the
                    // entity when it is true.
                    _MarkForDelete = StructuralObject.SetValidValue(value);
                    ReportPropertyChanged("MarkForDelete");
                }
            }
        }
        private global::System.Boolean? _MarkForDelete;
    
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
        [DataMemberAttribute()]
        public global::System.String TypeDesc
        {
            get
            {
                return _TypeDesc;
            }
            set
            {
                if (_TypeDesc != value)
                {
                    ReportPropertyChanging("TypeDesc");
                    // Nullable text, validated the same way as the other optional string columns.
                    _TypeDesc = StructuralObject.SetValidValue(value, true);
                    ReportPropertyChanged("TypeDesc");
                }
            }
        }
        private global::System.String _TypeDesc;

        #endregion

        #region Navigation Properties
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileBaseProfileProfileEmailsToMobileNameValues", "MobileBaseProfile")]
        [DataMemberAttribute()]
        public MobileBaseProfile ProfileEmails
        {
            // XmlIgnore and SoapIgnore keep the related profile out of XML and SOAP serialization,
            // while DataMember keeps it in DataContract output. There, IsReference=true lets the
            // profile and this entity refer to each other without an endless loop.
            get
            {
                // Value is the MobileBaseProfile at the other end of the ProfileEmails
                // association, or null when none is attached or it has not been loaded. The full
                // association name must carry the namespace prefix and, together with the role
                // name, match the model exactly.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfileProfileEmailsToMobileNameValues", "MobileBaseProfile").Value;
            }
            // Assigning Value replaces the related profile for this association, and assigning
            // null removes the link. The other four navigation setters do the same on their own
            // associations.
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfileProfileEmailsToMobileNameValues", "MobileBaseProfile").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileBaseProfile> ProfileEmailsReference
        {
            // Returns the EntityReference itself, so callers can check IsLoaded, call Load or read
            // the EntityKey without touching the related profile.
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfileProfileEmailsToMobileNameValues", "MobileBaseProfile");
            }
            set
            {
                // Null is ignored, so setting this property to null leaves the existing reference
                // in place instead of clearing it. A non-null value initializes the relationship,
                // which is the path DataContract deserialization takes for this DataMember.
                if (value != null)
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfileProfileEmailsToMobileNameValues", "MobileBaseProfile", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileBaseProfileProfileRolesToMobileNameValues", "MobileBaseProfile")]
        [DataMemberAttribute()]
        public MobileBaseProfile ProfileRoles
        {
            get
            {
                // Same lookup as ProfileEmails but on the ProfileRoles association. The two links
                // are tracked independently and may point at different profiles.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfileProfileRolesToMobileNameValues", "MobileBaseProfile").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfileProfileRolesToMobileNameValues", "MobileBaseProfile").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileBaseProfile> ProfileRolesReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfileProfileRolesToMobileNameValues", "MobileBaseProfile");
            }
            set
            {
                // As with ProfileEmailsReference, a null assignment is silently dropped.
                if (value != null)
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileBaseProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileBaseProfileProfileRolesToMobileNameValues", "MobileBaseProfile", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileFullProfileUrlsToMobileNameValues", "MobileFullProfile")]
        [DataMemberAttribute()]
        public MobileFullProfile Urls
        {
            get
            {
                // Targets MobileFullProfile instead of MobileBaseProfile. The generic type, the
                // association string and the role name must change together.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileUrlsToMobileNameValues", "MobileFullProfile").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileUrlsToMobileNameValues", "MobileFullProfile").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileFullProfile> UrlsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileUrlsToMobileNameValues", "MobileFullProfile");
            }
            set
            {
                // Null leaves the current Urls reference untouched.
                if (value != null)
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileUrlsToMobileNameValues", "MobileFullProfile", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileFullProfileEmailsToMobileNameValues", "MobileFullProfile")]
        [DataMemberAttribute()]
        public MobileFullProfile Emails
        {
            get
            {
                // Emails on MobileFullProfile is a separate association from ProfileEmails on
                // MobileBaseProfile, so the same entity can hold both links at once.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileEmailsToMobileNameValues", "MobileFullProfile").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileEmailsToMobileNameValues", "MobileFullProfile").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileFullProfile> EmailsReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileEmailsToMobileNameValues", "MobileFullProfile");
            }
            set
            {
                // A non-null EntityReference initializes the Emails relationship; null is ignored.
                if (value != null)
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileEmailsToMobileNameValues", "MobileFullProfile", value);
                }
            }
        }
        
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [XmlIgnoreAttribute()]
        [SoapIgnoreAttribute()]
        [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.Base.DataModel", "MobileFullProfileRolesToMobileNameValues", "MobileFullProfile")]
        [DataMemberAttribute()]
        public MobileFullProfile Roles
        {
            get
            {
                // Roles follows the same pattern on the MobileFullProfileRolesToMobileNameValues
                // association, independent of ProfileRoles.
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileRolesToMobileNameValues", "MobileFullProfile").Value;
            }
            set
            {
                ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileRolesToMobileNameValues", "MobileFullProfile").Value = value;
            }
        }
        /// <summary>
        /// No Metadata Documentation available.
        /// </summary>
        [BrowsableAttribute(false)]
        [DataMemberAttribute()]
        public EntityReference<MobileFullProfile> RolesReference
        {
            get
            {
                return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileRolesToMobileNameValues", "MobileFullProfile");
            }
            set
            {
                // Null is ignored here too, so clearing the link must go through Roles rather than
                // RolesReference.
                if (value != null)
                {
                    ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<MobileFullProfile>("Milerel.DataServices.EF.Model.Base.DataModel.MobileFullProfileRolesToMobileNameValues", "MobileFullProfile", value);
                }
            }
        }

        #endregion

    }

    #endregion
}

/*
 * Defines four Entity Framework entity types (a mobile user profile, call subjects, call topics
 * and call types) whose string properties, relationship links and serialization attributes tie
 * them to an EDM model and to XML and data-contract output. Each type exposes a static factory
 * that builds an instance by going through the public setters. Each scalar setter compares by
 * value, reports the change before and after writing, and validates nulls through
 * StructuralObject.SetValidValue. Navigation properties hold no fields of their own; they look up
 * their collection or reference in the inherited RelationshipManager by relationship name and
 * role.
 */
namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
using System;
using System.ComponentModel;
using System.Data.Objects;
using System.Data.Objects.DataClasses;
using System.Data.EntityClient;
using System.Xml.Serialization;
using System.Runtime.Serialization;
using Milerel.DataServices.Common.Interfaces;
    
/// <summary>
/// No Metadata Documentation available.
/// </summary>
[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileBaseProfile")]
[Serializable()]
[DataContractAttribute(IsReference=true)]
public class MobileBaseProfile : BusinessEntity
{
    /// <summary>
    /// Create a new MobileBaseProfile object.
    /// </summary>
    /// <param name="InternalKey">Initial value of the InternalKey property.</param>
    /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
    /// <param name="Id">Initial value of the Id property.</param>
    /// <param name="MasterCustomerId">Initial value of the MasterCustomerId property.</param>
    /// <param name="SubCustomerId">Initial value of the SubCustomerId property.</param>
    /// <param name="EncrMasterCustomerId">Initial value of the EncrMasterCustomerId property.</param>
    /// <param name="EncrSubCustomerId">Initial value of the EncrSubCustomerId property.</param>
    /// <param name="DisplayName">Initial value of the DisplayName property.</param>
    /// <param name="OrganizationId">Initial value of the OrganizationId property.</param>
    /// <param name="OrganizationUnitId">Initial value of the OrganizationUnitId property.</param>
    /// <param name="PreferredCurrency">Initial value of the PreferredCurrency property.</param>
    /// <param name="JobTitle">Initial value of the JobTitle property.</param>
    /// <param name="CCType">Initial value of the CCType property.</param>
    /// <param name="CCNumber">Initial value of the CCNumber property.</param>
    /// <param name="ModOper">Initial value of the ModOper property.</param>
    /// <param name="UserKey">Initial value of the UserKey property.</param>
    public static MobileBaseProfile CreateMobileBaseProfile(global::System.String InternalKey, global::System.String NavigationKey, global::System.String Id, global::System.String MasterCustomerId, global::System.String SubCustomerId, global::System.String EncrMasterCustomerId, global::System.String EncrSubCustomerId, global::System.String DisplayName, global::System.String OrganizationId, global::System.String OrganizationUnitId, global::System.String PreferredCurrency, global::System.String JobTitle, global::System.String CCType, global::System.String CCNumber, global::System.String ModOper, global::System.String UserKey)
    {
        // The factory calls the constructor and then goes through every public setter rather than
        // writing the backing fields, so each assignment runs the null check and raises change
        // notifications. The returned object is not attached to any context, and its relationship
        // collections and references start out empty.
        MobileBaseProfile mobileBaseProfile = new MobileBaseProfile();
        // InternalKey is assigned first and is the only non-nullable property here, so a null key
        // throws ConstraintException at this line, before any other value is copied onto the new
        // object.
        mobileBaseProfile.InternalKey = InternalKey;
        mobileBaseProfile.NavigationKey = NavigationKey;
        mobileBaseProfile.Id = Id;
        mobileBaseProfile.MasterCustomerId = MasterCustomerId;
        mobileBaseProfile.SubCustomerId = SubCustomerId;
        mobileBaseProfile.EncrMasterCustomerId = EncrMasterCustomerId;
        mobileBaseProfile.EncrSubCustomerId = EncrSubCustomerId;
        mobileBaseProfile.DisplayName = DisplayName;
        mobileBaseProfile.OrganizationId = OrganizationId;
        mobileBaseProfile.OrganizationUnitId = OrganizationUnitId;
        mobileBaseProfile.PreferredCurrency = PreferredCurrency;
        mobileBaseProfile.JobTitle = JobTitle;
        mobileBaseProfile.CCType = CCType;
        mobileBaseProfile.CCNumber = CCNumber;
        mobileBaseProfile.ModOper = ModOper;
        // Each remaining argument may be null, because every other setter passes isNullable true
        // to SetValidValue.
        mobileBaseProfile.UserKey = UserKey;
        // The caller gets a fully populated but detached entity and must add it to a context for
        // it to be tracked or saved.
        return mobileBaseProfile;
    }
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=true, IsNullable=false)]
    [DataMemberAttribute()]
    public global::System.String InternalKey
    {
        // The getters in this type return the backing field directly, with no loading, copying or
        // conversion.
        get
        {
            return _InternalKey;
        }
        set
        {
            // String inequality in C# compares contents, not references, so assigning "A" over an
            // existing "A" skips the whole block and raises no notifications, while null over ""
            // or "" over null counts as a change.
            if (_InternalKey != value)
            {
                // ReportPropertyChanging runs before the field changes and ReportPropertyChanged
                // after it, so change tracking can record the original value first; swapping the
                // order or writing the field between them would give the tracker the wrong
                // before-image.
                ReportPropertyChanging("InternalKey");
                // Passing false to SetValidValue makes it throw ConstraintException when value is
                // null; this matches IsNullable=false on the attribute, and InternalKey is the
                // entity key, marked EntityKeyProperty=true.
                _InternalKey = StructuralObject.SetValidValue(value, false);
                ReportPropertyChanged("InternalKey");
            }
        }
    }
    /// <summary>
    /// Writing this field directly, instead of going through the property, skips both the null
    /// check and the change notifications, so the tracker would not see the new key.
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
            // Same value comparison as the key setter; an unchanged NavigationKey leaves the
            // entity's tracked state alone.
            if (_NavigationKey != value)
            {
                ReportPropertyChanging("NavigationKey");
                // With isNullable true, SetValidValue accepts null and stores it unchanged,
                // matching IsNullable=true on the attribute.
                _NavigationKey = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("NavigationKey");
            }
        }
    }
    /// <summary>
    /// Backing field for NavigationKey; it is a plain nullable string and takes no part in the
    /// entity key.
    /// </summary>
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
            // Id is an ordinary nullable column here; the entity key is InternalKey alone, so two
            // profiles with the same Id are still distinct entities.
            if (_Id != value)
            {
                ReportPropertyChanging("Id");
                // Null is accepted; the key rule that forbids null applies only to InternalKey.
                _Id = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("Id");
            }
        }
    }
    /// <summary>
    /// Backing field for Id.
    /// </summary>
    private global::System.String _Id;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMemberAttribute()]
    public global::System.String MasterCustomerId
    {
        get
        {
            return _MasterCustomerId;
        }
        set
        {
            // MasterCustomerId and SubCustomerId are stored as independent strings; setting one
            // never updates the other.
            if (_MasterCustomerId != value)
            {
                ReportPropertyChanging("MasterCustomerId");
                // Nullable: null passes SetValidValue and is stored as is.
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
    [DataMemberAttribute()]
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
                // Nullable like MasterCustomerId; the two identifiers may both be null on the same
                // profile.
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
    [DataMemberAttribute()]
    public global::System.String EncrMasterCustomerId
    {
        get
        {
            return _EncrMasterCustomerId;
        }
        set
        {
            // EncrMasterCustomerId is held separately from MasterCustomerId; the setter does no
            // conversion between them, so keeping the pair consistent falls to the caller.
            if (_EncrMasterCustomerId != value)
            {
                ReportPropertyChanging("EncrMasterCustomerId");
                // Nullable; the value is stored exactly as given.
                _EncrMasterCustomerId = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("EncrMasterCustomerId");
            }
        }
    }
    private global::System.String _EncrMasterCustomerId;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMemberAttribute()]
    public global::System.String EncrSubCustomerId
    {
        get
        {
            return _EncrSubCustomerId;
        }
        set
        {
            if (_EncrSubCustomerId != value)
            {
                ReportPropertyChanging("EncrSubCustomerId");
                // Same independent storage as EncrMasterCustomerId; changing SubCustomerId does
                // not refresh this value.
                _EncrSubCustomerId = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("EncrSubCustomerId");
            }
        }
    }
    private global::System.String _EncrSubCustomerId;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMemberAttribute()]
    public global::System.String DisplayName
    {
        get
        {
            return _DisplayName;
        }
        set
        {
            if (_DisplayName != value)
            {
                ReportPropertyChanging("DisplayName");
                // DisplayName is nullable and unvalidated beyond the null rule, so an empty string
                // is stored as an empty string, not as null.
                _DisplayName = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("DisplayName");
            }
        }
    }
    private global::System.String _DisplayName;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMemberAttribute()]
    public global::System.String OrganizationId
    {
        get
        {
            return _OrganizationId;
        }
        set
        {
            if (_OrganizationId != value)
            {
                ReportPropertyChanging("OrganizationId");
                // OrganizationId and OrganizationUnitId are plain strings with no relationship
                // between them enforced in this type.
                _OrganizationId = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("OrganizationId");
            }
        }
    }
    private global::System.String _OrganizationId;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMemberAttribute()]
    public global::System.String OrganizationUnitId
    {
        get
        {
            return _OrganizationUnitId;
        }
        set
        {
            if (_OrganizationUnitId != value)
            {
                ReportPropertyChanging("OrganizationUnitId");
                // Nullable; a unit id can be set while OrganizationId is null.
                _OrganizationUnitId = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("OrganizationUnitId");
            }
        }
    }
    private global::System.String _OrganizationUnitId;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMemberAttribute()]
    public global::System.String PreferredCurrency
    {
        get
        {
            return _PreferredCurrency;
        }
        set
        {
            if (_PreferredCurrency != value)
            {
                ReportPropertyChanging("PreferredCurrency");
                // PreferredCurrency is a free string; no list of allowed values is checked here.
                _PreferredCurrency = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("PreferredCurrency");
            }
        }
    }
    private global::System.String _PreferredCurrency;
    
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
                ReportPropertyChanging("JobTitle");
                // Nullable, stored unchanged.
                _JobTitle = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("JobTitle");
            }
        }
    }
    private global::System.String _JobTitle;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMemberAttribute()]
    public global::System.String CCType
    {
        get
        {
            return _CCType;
        }
        set
        {
            if (_CCType != value)
            {
                ReportPropertyChanging("CCType");
                // CCType and CCNumber are separate nullable strings; one may be set without the
                // other.
                _CCType = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("CCType");
            }
        }
    }
    private global::System.String _CCType;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMemberAttribute()]
    public global::System.String CCNumber
    {
        get
        {
            return _CCNumber;
        }
        set
        {
            if (_CCNumber != value)
            {
                ReportPropertyChanging("CCNumber");
                // The value reaches the field exactly as given; SetValidValue with isNullable true
                // checks only for null.
                _CCNumber = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("CCNumber");
            }
        }
    }
    private global::System.String _CCNumber;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMemberAttribute()]
    public global::System.String ModOper
    {
        get
        {
            return _ModOper;
        }
        set
        {
            if (_ModOper != value)
            {
                ReportPropertyChanging("ModOper");
                // ModOper is an ordinary nullable string; the setter gives it no special meaning.
                _ModOper = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("ModOper");
            }
        }
    }
    private global::System.String _ModOper;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMemberAttribute()]
    public global::System.String UserKey
    {
        get
        {
            return _UserKey;
        }
        set
        {
            if (_UserKey != value)
            {
                ReportPropertyChanging("UserKey");
                // UserKey is nullable and is not part of the entity key, so it does not identify
                // the profile to the context.
                _UserKey = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("UserKey");
            }
        }
    }
    /// <summary>
    /// Backing field for UserKey, the last scalar property of the profile.
    /// </summary>
    private global::System.String _UserKey;

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileBaseProfileProfileNameToMobileProfileName", "MobileProfileName")]
    [XmlArray("ProfileName"), XmlArrayItem(ElementName="MobileProfileName", Type=typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileName))]
    [SoapIgnore()]
    [DataMemberAttribute()]
    public EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileName> ProfileName
    {
        get
        {
            // The relationship name and role string must match the
            // EdmRelationshipNavigationProperty attribute above; if either is renamed without the
            // other, the lookup fails at run time. The RelationshipManager owns the returned
            // collection, so the property needs no field of its own.
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileName>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileBaseProfileProfileNameToMobileProfileName", "MobileProfileName");
        }
        set
        {
            // A null assignment is ignored and leaves the existing collection in place; a non-null
            // collection is handed to InitializeRelatedCollection, the path a serializer uses to
            // attach a deserialized collection.
            if ((value != null))
            {
                ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileName>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileBaseProfileProfileNameToMobileProfileName", "MobileProfileName", value);
            }
        }
    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileBaseProfileProfileEmailsToMobileNameValues", "MobileNameValues")]
    [XmlArray("ProfileEmails"), XmlArrayItem(ElementName="MobileNameValues", Type=typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileNameValues))]
    [SoapIgnore()]
    [DataMemberAttribute()]
    public EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileNameValues> ProfileEmails
    {
        get
        {
            // ProfileEmails and ProfileRoles hold the same entity type, MobileNameValues, but
            // through two different relationships, so an item added to one does not show up in the
            // other.
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileNameValues>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileBaseProfileProfileEmailsToMobileNameValues", "MobileNameValues");
        }
        set
        {
            // Null is ignored, as with ProfileName.
            if ((value != null))
            {
                ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileNameValues>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileBaseProfileProfileEmailsToMobileNameValues", "MobileNameValues", value);
            }
        }
    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileBaseProfileProfileRolesToMobileNameValues", "MobileNameValues")]
    [XmlArray("ProfileRoles"), XmlArrayItem(ElementName="MobileNameValues", Type=typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileNameValues))]
    [SoapIgnore()]
    [DataMemberAttribute()]
    public EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileNameValues> ProfileRoles
    {
        get
        {
            // Uses the ProfileRoles relationship name; copying the ProfileEmails string here would
            // merge the two lists.
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileNameValues>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileBaseProfileProfileRolesToMobileNameValues", "MobileNameValues");
        }
        set
        {
            // Null is ignored; only a real collection reaches InitializeRelatedCollection.
            if ((value != null))
            {
                ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileNameValues>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileBaseProfileProfileRolesToMobileNameValues", "MobileNameValues", value);
            }
        }
    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileBaseProfileProfileAddressesToMobileProfileAddresses", "MobileProfileAddresses")]
    [XmlArray("ProfileAddresses"), XmlArrayItem(ElementName="MobileProfileAddresses", Type=typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileAddresses))]
    [SoapIgnore()]
    [DataMemberAttribute()]
    public EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileAddresses> ProfileAddresses
    {
        get
        {
            // The XmlArray and XmlArrayItem attributes write this collection as a ProfileAddresses
            // element holding MobileProfileAddresses items.
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileAddresses>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileBaseProfileProfileAddressesToMobileProfileAddresses", "MobileProfileAddresses");
        }
        set
        {
            // Null is ignored, as in the other collection setters of this type.
            if ((value != null))
            {
                ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileProfileAddresses>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileBaseProfileProfileAddressesToMobileProfileAddresses", "MobileProfileAddresses", value);
            }
        }
    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileValidateUserCredentialsOutputEntryToMobileBaseProfile", "MobileValidateUserCredentialsOutput")]
    [XmlIgnore(), SoapIgnore()]
    [DataMemberAttribute()]
    public Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileValidateUserCredentialsOutput Entry
    {
        get
        {
            // Returns the related MobileValidateUserCredentialsOutput through the reference's
            // Value; the result is null when no entity is related or the reference has not been
            // loaded.
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileValidateUserCredentialsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileValidateUserCredentialsOutputEntryToMobileBaseProfile", "MobileValidateUserCredentialsOutput").Value;
        }
        // Unlike the collection setters, there is no null guard: assigning null sets Value to
        // null, which removes the link instead of being ignored.
        set
        {
            ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileValidateUserCredentialsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileValidateUserCredentialsOutputEntryToMobileBaseProfile", "MobileValidateUserCredentialsOutput").Value = value;
        }
    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Browsable(false)]
    [DataMemberAttribute()]
    public EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileValidateUserCredentialsOutput> EntryReference
    {
        get
        {
            // Exposes the EntityReference itself, so callers can load it or read its key without
            // going through Entry. Browsable(false) hides it from property grids, while DataMember
            // still serializes it.
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileValidateUserCredentialsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileValidateUserCredentialsOutputEntryToMobileBaseProfile", "MobileValidateUserCredentialsOutput");
        }
        set
        {
            // Null is ignored; a non-null reference goes through InitializeRelatedReference.
            if ((value != null))
            {
                ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileValidateUserCredentialsOutput>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileValidateUserCredentialsOutputEntryToMobileBaseProfile", "MobileValidateUserCredentialsOutput", value);
            }
        }
    }
}

/// <summary>
/// No Metadata Documentation available.
/// </summary>
[DataContractAttribute(IsReference=true)]
[Serializable()]
[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileCallSubject")]
public class MobileCallSubject : BusinessEntity
{
    /// <summary>
    /// Create a new MobileCallSubject object.
    /// </summary>
    /// <param name="InternalKey">Initial value of the InternalKey property.</param>
    /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
    /// <param name="CallSubject">Initial value of the CallSubject property.</param>
    /// <param name="Descr">Initial value of the Descr property.</param>
    public static MobileCallSubject CreateMobileCallSubject(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CallSubject, global::System.String Descr)
    {
        // Same factory pattern as the profile: the constructor first, then every setter, so a null
        // InternalKey throws at the first assignment.
        MobileCallSubject mobileCallSubject = new MobileCallSubject();
        // Only InternalKey has to be non-null; the other three arguments may be null.
        mobileCallSubject.InternalKey = InternalKey;
        mobileCallSubject.NavigationKey = NavigationKey;
        mobileCallSubject.CallSubject = CallSubject;
        mobileCallSubject.Descr = Descr;
        // Returned detached, with no related MobileCallTopic set.
        return mobileCallSubject;
    }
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
            // Value comparison: resetting the same key text raises no notifications.
            if (_InternalKey != value)
            {
                ReportPropertyChanging("InternalKey");
                // isNullable false: a null key throws ConstraintException, matching
                // EntityKeyProperty=true and IsNullable=false.
                _InternalKey = StructuralObject.SetValidValue(value, false);
                ReportPropertyChanged("InternalKey");
            }
        }
    }
    /// <summary>
    /// Backing field for the subject's key; writing it directly bypasses the null check and change
    /// tracking.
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
                // Nullable; null is stored unchanged.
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
    public global::System.String CallSubject
    {
        get
        {
            return _CallSubject;
        }
        set
        {
            if (_CallSubject != value)
            {
                ReportPropertyChanging("CallSubject");
                // CallSubject is a nullable string, separate from the key; duplicates across
                // subjects are not checked here.
                _CallSubject = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("CallSubject");
            }
        }
    }
    private global::System.String _CallSubject;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMemberAttribute()]
    public global::System.String Descr
    {
        get
        {
            return _Descr;
        }
        set
        {
            if (_Descr != value)
            {
                ReportPropertyChanging("Descr");
                // Descr is nullable and stored exactly as given.
                _Descr = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("Descr");
            }
        }
    }
    private global::System.String _Descr;

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileCallTopicCallSubjectListToMobileCallSubject", "MobileCallTopic")]
    [XmlIgnore()]
    [SoapIgnore()]
    [DataMemberAttribute()]
    public Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCallTopic CallSubjectList
    {
        get
        {
            // Despite its name, CallSubjectList on a subject is a single reference to the owning
            // MobileCallTopic: the subject end of the same relationship whose collection end is
            // MobileCallTopic.CallSubjectList. XmlIgnore leaves it out of XML output, which keeps
            // topic-to-subject-to-topic loops out of XmlSerializer.
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCallTopic>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCallTopicCallSubjectListToMobileCallSubject", "MobileCallTopic").Value;
        }
        // Setting Value goes through the shared relationship, so assigning a topic here also makes
        // the subject appear in that topic's CallSubjectList, and assigning null detaches it.
        set
        {
            ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCallTopic>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCallTopicCallSubjectListToMobileCallSubject", "MobileCallTopic").Value = value;
        }
    }

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [Browsable(false)]
    [DataMemberAttribute()]
    public EntityReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCallTopic> CallSubjectListReference
    {
        get
        {
            // Returns the EntityReference for the topic link itself, for loading it or reading its
            // key.
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCallTopic>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCallTopicCallSubjectListToMobileCallSubject", "MobileCallTopic");
        }
        set
        {
            // Null is ignored, so this setter never clears an existing reference.
            if ((value != null))
            {
                ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedReference<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCallTopic>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCallTopicCallSubjectListToMobileCallSubject", "MobileCallTopic", value);
            }
        }
    }
}

/// <summary>
/// No Metadata Documentation available.
/// </summary>
[DataContractAttribute(IsReference=true)]
[Serializable()]
[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileCallTopic")]
public class MobileCallTopic : BusinessEntity
{
    /// <summary>
    /// Create a new MobileCallTopic object.
    /// </summary>
    /// <param name="InternalKey">Initial value of the InternalKey property.</param>
    /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
    /// <param name="CallTopic">Initial value of the CallTopic property.</param>
    /// <param name="Descr">Initial value of the Descr property.</param>
    /// <param name="DefaultCallSubject">Initial value of the DefaultCallSubject property.</param>
    public static MobileCallTopic CreateMobileCallTopic(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CallTopic, global::System.String Descr, global::System.String DefaultCallSubject)
    {
        // The factory fills all five properties through their setters; only InternalKey rejects
        // null.
        MobileCallTopic mobileCallTopic = new MobileCallTopic();
        // A null key throws here, before CallTopic or DefaultCallSubject is set.
        mobileCallTopic.InternalKey = InternalKey;
        mobileCallTopic.NavigationKey = NavigationKey;
        mobileCallTopic.CallTopic = CallTopic;
        mobileCallTopic.Descr = Descr;
        mobileCallTopic.DefaultCallSubject = DefaultCallSubject;
        // The new topic comes back detached, with an empty CallSubjectList.
        return mobileCallTopic;
    }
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
            if (_InternalKey != value)
            {
                ReportPropertyChanging("InternalKey");
                // isNullable false: a null key throws ConstraintException.
                _InternalKey = StructuralObject.SetValidValue(value, false);
                ReportPropertyChanged("InternalKey");
            }
        }
    }
    /// <summary>
    /// Backing field for the topic key; writing it directly skips change tracking.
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
                // Nullable, stored as given.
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
    public global::System.String CallTopic
    {
        get
        {
            return _CallTopic;
        }
        set
        {
            if (_CallTopic != value)
            {
                ReportPropertyChanging("CallTopic");
                // CallTopic is a nullable descriptive string, not the key.
                _CallTopic = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("CallTopic");
            }
        }
    }
    private global::System.String _CallTopic;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMemberAttribute()]
    public global::System.String Descr
    {
        get
        {
            return _Descr;
        }
        set
        {
            if (_Descr != value)
            {
                ReportPropertyChanging("Descr");
                // Nullable description, stored unchanged.
                _Descr = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("Descr");
            }
        }
    }
    private global::System.String _Descr;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMemberAttribute()]
    public global::System.String DefaultCallSubject
    {
        get
        {
            return _DefaultCallSubject;
        }
        set
        {
            // DefaultCallSubject is a plain string; no code here checks that it names one of the
            // subjects in CallSubjectList.
            if (_DefaultCallSubject != value)
            {
                ReportPropertyChanging("DefaultCallSubject");
                // Nullable; null means no default is recorded.
                _DefaultCallSubject = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("DefaultCallSubject");
            }
        }
    }
    /// <summary>
    /// Backing field for DefaultCallSubject.
    /// </summary>
    private global::System.String _DefaultCallSubject;

    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmRelationshipNavigationPropertyAttribute("Milerel.DataServices.EF.Model.OBNORA.DataModel", "MobileCallTopicCallSubjectListToMobileCallSubject", "MobileCallSubject")]
    [XmlArray("CallSubjectList"), XmlArrayItem(ElementName="MobileCallSubject", Type=typeof(Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCallSubject))]
    [SoapIgnore()]
    [DataMemberAttribute()]
    public EntityCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCallSubject> CallSubjectList
    {
        get
        {
            // Collection end of the relationship shared with MobileCallSubject.CallSubjectList;
            // adding a subject here gives that subject this topic as its reference. The XmlArray
            // attributes write it as a CallSubjectList element of MobileCallSubject items.
            return ((IEntityWithRelationships)this).RelationshipManager.GetRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCallSubject>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCallTopicCallSubjectListToMobileCallSubject", "MobileCallSubject");
        }
        set
        {
            // Null is ignored; a non-null collection is attached through
            // InitializeRelatedCollection.
            if ((value != null))
            {
                ((IEntityWithRelationships)this).RelationshipManager.InitializeRelatedCollection<Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCallSubject>("Milerel.DataServices.EF.Model.OBNORA.DataModel.MobileCallTopicCallSubjectListToMobileCallSubject", "MobileCallSubject", value);
            }
        }
    }
}

/// <summary>
/// No Metadata Documentation available.
/// </summary>
[DataContractAttribute(IsReference=true)]
[Serializable()]
[EdmEntityTypeAttribute(NamespaceName="Milerel.DataServices.EF.Model.OBNORA.DataModel", Name="MobileCallType")]
public class MobileCallType : BusinessEntity
{
    /// <summary>
    /// Create a new MobileCallType object.
    /// </summary>
    /// <param name="InternalKey">Initial value of the InternalKey property.</param>
    /// <param name="NavigationKey">Initial value of the NavigationKey property.</param>
    /// <param name="CallType">Initial value of the CallType property.</param>
    /// <param name="Descr">Initial value of the Descr property.</param>
    public static MobileCallType CreateMobileCallType(global::System.String InternalKey, global::System.String NavigationKey, global::System.String CallType, global::System.String Descr)
    {
        // Same factory pattern: constructor, then the setters in declaration order.
        MobileCallType mobileCallType = new MobileCallType();
        // A null InternalKey throws ConstraintException here.
        mobileCallType.InternalKey = InternalKey;
        mobileCallType.NavigationKey = NavigationKey;
        mobileCallType.CallType = CallType;
        mobileCallType.Descr = Descr;
        // MobileCallType has no navigation properties, so the returned object is complete apart
        // from being detached.
        return mobileCallType;
    }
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
            // Equal key text skips notifications.
            if (_InternalKey != value)
            {
                ReportPropertyChanging("InternalKey");
                // The key rejects null, in line with IsNullable=false.
                _InternalKey = StructuralObject.SetValidValue(value, false);
                ReportPropertyChanged("InternalKey");
            }
        }
    }
    /// <summary>
    /// Backing field for the call type key.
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
                // Nullable; null passes through.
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
    public global::System.String CallType
    {
        get
        {
            return _CallType;
        }
        set
        {
            if (_CallType != value)
            {
                ReportPropertyChanging("CallType");
                // CallType is a nullable string; nothing here enforces uniqueness across call
                // types.
                _CallType = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("CallType");
            }
        }
    }
    private global::System.String _CallType;
    
    /// <summary>
    /// No Metadata Documentation available.
    /// </summary>
    [EdmScalarPropertyAttribute(EntityKeyProperty=false, IsNullable=true)]
    [DataMemberAttribute()]
    public global::System.String Descr
    {
        get
        {
            return _Descr;
        }
        set
        {
            if (_Descr != value)
            {
                ReportPropertyChanging("Descr");
                // Descr is nullable and stored unchanged.
                _Descr = StructuralObject.SetValidValue(value, true);
                ReportPropertyChanged("Descr");
            }
        }
    }
    /// <summary>
    /// Backing field for Descr; MobileCallType holds only these four scalar fields and takes part
    /// in no relationship defined in this type.
    /// </summary>
    private global::System.String _Descr;
}

}
